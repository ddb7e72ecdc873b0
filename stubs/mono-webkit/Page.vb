' A plain stand-in for the web engine that is not here: it loads pages as text, draws nothing and runs no script.
' A Page is a piece of page text and its address: the whole document (which is also its own document
' element) or one <img> tag. Only what Mono's WebBrowser control asks for does anything.
Imports System.Net
Imports System.Text.RegularExpressions
Imports Mono.WebBrowser.DOM

Namespace Mono.WebKit

    Public Class Page
        Implements IDocument, IElement

        Friend Html As String
        Friend ReadOnly Address As String

        Public Sub New(html As String, address As String)
            Me.Html = html
            Me.Address = address
        End Sub

        ''' <summary>
        ''' Reading takes the first &lt;title&gt; in the text, trims it and decodes entities;
        ''' setting does nothing here, whereas setting a browser document's title changes the title
        ''' it then reports.
        ''' </summary>
        Public Property Title As String Implements IDocument.Title
            Get
                Dim m = Regex.Match(Html, "<title[^>]*>(.*?)</title>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                Return WebUtility.HtmlDecode(m.Groups(1).Value.Trim())
            End Get
            Set(value As String)
            End Set
        End Property

        Public ReadOnly Property Url As String Implements IDocument.Url
            Get
                Return Address
            End Get
        End Property

        Public ReadOnly Property Domain As String Implements IDocument.Domain
            Get
                Return If(Address Is Nothing, "", New Uri(Address).Host)
            End Get
        End Property

        ''' <summary>
        ''' Each read scans the text again and returns a new list of new Pages, one per &lt;img&gt;
        ''' tag, each holding only that tag's text and the document's address; in a browser the
        ''' collection holds the document's own elements, while here elements from two reads are
        ''' never Equal.
        ''' </summary>
        Public ReadOnly Property Images As IElementCollection Implements IDocument.Images
            Get
                Dim list As New Pages()
                For Each m As Match In Regex.Matches(Html, "<img\b[^>]*>", RegexOptions.IgnoreCase)
                    list.Add(New Page(m.Value, Address))
                Next
                Return list
            End Get
        End Property

        Public ReadOnly Property DocumentElement As IElement Implements IDocument.DocumentElement
            Get
                Return Me
            End Get
        End Property

        ' WebBrowser.DocumentText gets and sets this on the document element.
        Public Property OuterHTML As String Implements IElement.OuterHTML
            Get
                Return Html
            End Get
            Set(value As String)
                Html = If(value, "")
            End Set
        End Property

        ''' <summary>
        ''' Only a tag at the very start of the text is searched: on an img Page, &lt;img
        ''' src='a.png'&gt; gives a.png, but on a document whose text opens with &lt;!DOCTYPE
        ''' html&gt;&lt;html lang=en&gt; lang gives an empty string, where a browser's html element
        ''' gives en; an absent attribute also gives an empty string.
        ''' </summary>
        Public Function GetAttribute(name As String) As String Implements IElement.GetAttribute
            Dim m = Regex.Match(Html, "^<\w+\s(?:[^>]*?\s)?" & Regex.Escape(name) & "\s*=\s*(?:""([^""]*)""|'([^']*)'|([^\s>]*))", RegexOptions.IgnoreCase)
            Return If(m.Success, WebUtility.HtmlDecode(m.Groups(1).Value & m.Groups(2).Value & m.Groups(3).Value), "")
        End Function

        ' HtmlDocument's = and <> compare documents with Equals.
        Public Overrides Function Equals(obj As Object) As Boolean Implements INode.Equals
            Return Me Is obj
        End Function

        Public Overrides Function GetHashCode() As Integer Implements INode.GetHashCode, IElement.GetHashCode, IDocument.GetHashCode
            Return MyBase.GetHashCode()
        End Function

        ' Nothing calls the rest.
        Public ReadOnly Property Active As IElement Implements IDocument.Active
        ''' <summary>
        ''' These and the members below keep or return only default values (an empty function gives
        ''' Nothing, False or 0), where a browser document computes them from the page.
        ''' </summary>
        Public Property ActiveLinkColor As String Implements IDocument.ActiveLinkColor
        Public ReadOnly Property Anchors As IElementCollection Implements IDocument.Anchors
        Public ReadOnly Property Applets As IElementCollection Implements IDocument.Applets
        Public Property Background As String Implements IDocument.Background
        Public Property BackColor As String Implements IDocument.BackColor
        Public ReadOnly Property Body As IElement Implements IDocument.Body
        Public Property Charset As String Implements IDocument.Charset
        Public Property Cookie As String Implements IDocument.Cookie
        Public ReadOnly Property DocType As IDocumentType Implements IDocument.DocType
        Public Property ForeColor As String Implements IDocument.ForeColor
        Public ReadOnly Property Forms As IElementCollection Implements IDocument.Forms
        Public ReadOnly Property Implementation As IDOMImplementation Implements IDocument.Implementation
        Public Property LinkColor As String Implements IDocument.LinkColor
        Public ReadOnly Property Links As IElementCollection Implements IDocument.Links
        Public ReadOnly Property Stylesheets As IStylesheetList Implements IDocument.Stylesheets
        Public Property VisitedLinkColor As String Implements IDocument.VisitedLinkColor
        Public ReadOnly Property Window As IWindow Implements IDocument.Window
        Public Function CreateAttribute(name As String) As IAttribute Implements IDocument.CreateAttribute : End Function
        Public Function CreateElement(tagName As String) As IElement Implements IDocument.CreateElement : End Function
        Public Function GetElementById(id As String) As IElement Implements IDocument.GetElementById : End Function
        Public Function GetElement(x As Integer, y As Integer) As IElement Implements IDocument.GetElement : End Function
        Public Function GetElementsByTagName(id As String) As IElementCollection Implements IDocument.GetElementsByTagName, IElement.GetElementsByTagName : End Function
        Public Sub Write(text As String) Implements IDocument.Write : End Sub
        Public Function InvokeScript(script As String) As String Implements IDocument.InvokeScript : End Function
        Public Event LoadStopped As EventHandler Implements IDocument.LoadStopped

        Public ReadOnly Property All As IElementCollection Implements IElement.All
        Public ReadOnly Property Children As IElementCollection Implements IElement.Children
        Public ReadOnly Property ClientWidth As Integer Implements IElement.ClientWidth
        Public ReadOnly Property ClientHeight As Integer Implements IElement.ClientHeight
        Public ReadOnly Property ScrollHeight As Integer Implements IElement.ScrollHeight
        Public ReadOnly Property ScrollWidth As Integer Implements IElement.ScrollWidth
        Public Property ScrollLeft As Integer Implements IElement.ScrollLeft
        Public Property ScrollTop As Integer Implements IElement.ScrollTop
        Public ReadOnly Property OffsetHeight As Integer Implements IElement.OffsetHeight
        Public ReadOnly Property OffsetWidth As Integer Implements IElement.OffsetWidth
        Public ReadOnly Property OffsetLeft As Integer Implements IElement.OffsetLeft
        Public ReadOnly Property OffsetTop As Integer Implements IElement.OffsetTop
        Public ReadOnly Property OffsetParent As IElement Implements IElement.OffsetParent
        Public Property InnerText As String Implements IElement.InnerText
        Public Property InnerHTML As String Implements IElement.InnerHTML
        Public Property OuterText As String Implements IElement.OuterText
        Public Property Style As String Implements IElement.Style
        Public Property TabIndex As Integer Implements IElement.TabIndex
        Public ReadOnly Property TagName As String Implements IElement.TagName
        Public Property Disabled As Boolean Implements IElement.Disabled
        Public ReadOnly Property ContentStream As IO.Stream Implements IElement.ContentStream
        Public Function AppendChild(child As IElement) As IElement Implements IElement.AppendChild : End Function
        Public Sub Blur() Implements IElement.Blur : End Sub
        Public Sub Focus() Implements IElement.Focus : End Sub
        Public Function HasAttribute(name As String) As Boolean Implements IElement.HasAttribute : End Function
        Public Sub ScrollIntoView(alignWithTop As Boolean) Implements IElement.ScrollIntoView : End Sub
        Public Sub SetAttribute(name As String, value As String) Implements IElement.SetAttribute : End Sub

        Public ReadOnly Property Attributes As IAttributeCollection Implements INode.Attributes
        Public ReadOnly Property ChildNodes As INodeList Implements INode.ChildNodes
        Public ReadOnly Property FirstChild As INode Implements INode.FirstChild
        Public ReadOnly Property LastChild As INode Implements INode.LastChild
        Public ReadOnly Property LocalName As String Implements INode.LocalName
        Public ReadOnly Property [Next] As INode Implements INode.Next
        Public ReadOnly Property Owner As IDocument Implements INode.Owner
        Public ReadOnly Property Parent As INode Implements INode.Parent
        Public ReadOnly Property Previous As INode Implements INode.Previous
        Public ReadOnly Property Type As NodeType Implements INode.Type
        Public Property Value As String Implements INode.Value
        Public ReadOnly Property AccessibleObject As IntPtr Implements INode.AccessibleObject
        Public Function InsertBefore(newChild As INode, refChild As INode) As INode Implements INode.InsertBefore : End Function
        Public Function ReplaceChild(newChild As INode, oldChild As INode) As INode Implements INode.ReplaceChild : End Function
        Public Function RemoveChild(child As INode) As INode Implements INode.RemoveChild : End Function
        Public Function AppendChild(child As INode) As INode Implements INode.AppendChild : End Function
        Public Sub FireEvent(eventName As String) Implements INode.FireEvent : End Sub
        Public Sub AttachEventHandler(eventName As String, handler As EventHandler) Implements INode.AttachEventHandler : End Sub
        Public Sub DetachEventHandler(eventName As String, handler As EventHandler) Implements INode.DetachEventHandler : End Sub
        Public Sub AttachEventHandler(eventName As String, handler As [Delegate]) Implements INode.AttachEventHandler : End Sub
        Public Sub DetachEventHandler(eventName As String, handler As [Delegate]) Implements INode.DetachEventHandler : End Sub
        Public Event Click As NodeEventHandler Implements INode.Click
        Public Event DoubleClick As NodeEventHandler Implements INode.DoubleClick
        Public Event KeyDown As NodeEventHandler Implements INode.KeyDown
        Public Event KeyPress As NodeEventHandler Implements INode.KeyPress
        Public Event KeyUp As NodeEventHandler Implements INode.KeyUp
        Public Event MouseDown As NodeEventHandler Implements INode.MouseDown
        Public Event MouseEnter As NodeEventHandler Implements INode.MouseEnter
        Public Event MouseLeave As NodeEventHandler Implements INode.MouseLeave
        Public Event MouseMove As NodeEventHandler Implements INode.MouseMove
        Public Event MouseOver As NodeEventHandler Implements INode.MouseOver
        Public Event MouseUp As NodeEventHandler Implements INode.MouseUp
        Public Event OnFocus As NodeEventHandler Implements INode.OnFocus
        Public Event OnBlur As NodeEventHandler Implements INode.OnBlur
    End Class

    ' The list that Images hands out: the control walks it with For Each.
    Public Class Pages
        Inherits ArrayList
        Implements IElementCollection

        Private Property ElementAt(index As Integer) As IElement Implements IElementCollection.Item
            Get
                Return CType(Me(index), IElement)
            End Get
            Set(value As IElement)
            End Set
        End Property

        Private Property NodeAt(index As Integer) As INode Implements INodeList.Item
            Get
                Return CType(Me(index), INode)
            End Get
            Set(value As INode)
            End Set
        End Property

        Private Function Hash() As Integer Implements IElementCollection.GetHashCode, INodeList.GetHashCode : End Function
    End Class

End Namespace
