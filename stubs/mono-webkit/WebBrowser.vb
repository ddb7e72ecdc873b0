' A plain stand-in for the web engine that is not here: it loads pages as text, draws nothing and runs no script.
' Mono.WebBrowser.Manager creates Mono.WebKit.WebBrowser when MONO_BROWSER_ENGINE=webkit and casts it to IWebBrowser.
' Visual Basic cannot declare IWebBrowser's CreateNewWindow event (its delegate returns a value), so the object
' handed out is a proxy that answers as an IWebBrowser and passes each call to the Engine member of the same
' name; a call the Engine has no member for does nothing and returns the type's default.
Imports System.Runtime.Remoting
Imports System.Runtime.Remoting.Activation
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports Mono.WebBrowser

Namespace Mono.WebKit

    ' Creating this class gives the proxy: the runtime asks MakeEngine for a new context-bound object.
    <MakeEngine>
    Public Class WebBrowser
        Inherits ContextBoundObject
    End Class

    Public Class MakeEngine
        Inherits ProxyAttribute

        Public Overrides Function CreateInstance(serverType As Type) As MarshalByRefObject
            Return CType(New EngineProxy(New Engine()).GetTransparentProxy(), MarshalByRefObject)
        End Function
    End Class

    Public Class EngineProxy
        Inherits RealProxy
        Implements IRemotingTypeInfo

        Private ReadOnly target As Engine

        ' The proxy is of MarshalByRefObject, not of the context-bound WebBrowser: on a thread with no context (the
        ' finalizer's at exit) Mono skips Invoke and calls a context-bound proxy's methods directly, which crashes.
        Public Sub New(target As Engine)
            MyBase.New(GetType(MarshalByRefObject))
            Me.target = target
        End Sub

        Public Property TypeName As String Implements IRemotingTypeInfo.TypeName

        Public Function CanCastTo(fromType As Type, o As Object) As Boolean Implements IRemotingTypeInfo.CanCastTo
            Return fromType.IsAssignableFrom(GetType(IWebBrowser))
        End Function

        Public Overrides Function Invoke(msg As IMessage) As IMessage
            If TypeOf msg Is IConstructionCallMessage Then
                Return Services.EnterpriseServicesHelper.CreateConstructionReturnMessage(CType(msg, IConstructionCallMessage), CType(GetTransparentProxy(), MarshalByRefObject))
            End If
            Dim c = CType(msg, IMethodCallMessage)
            Dim method = GetType(Engine).GetMethod(c.MethodName, CType(c.MethodSignature, Type()))
            Dim returns = CType(c.MethodBase, Reflection.MethodInfo).ReturnType
            Dim result As Object = Nothing
            If method IsNot Nothing Then
                result = method.Invoke(target, c.Args)
            ElseIf returns.IsValueType AndAlso returns IsNot GetType(Void) Then
                result = Activator.CreateInstance(returns)
            End If
            Return New ReturnMessage(result, Nothing, 0, c.LogicalCallContext, c)
        End Function
    End Class

End Namespace
