<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.chkSuggest = New System.Windows.Forms.CheckBox()
        Me.chkShowTitle = New System.Windows.Forms.CheckBox()
        Me.chkNoWarn = New System.Windows.Forms.CheckBox()
        Me.chkUpdate = New System.Windows.Forms.CheckBox()
        Me.cboSearch = New System.Windows.Forms.ComboBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.txtHomepage = New System.Windows.Forms.TextBox()
        Me.lblHomepage = New System.Windows.Forms.Label()
        Me.tabDownloads = New System.Windows.Forms.TabPage()
        Me.txtFilesToDL = New System.Windows.Forms.TextBox()
        Me.lblFilesToDL = New System.Windows.Forms.Label()
        Me.chkUseDLManager = New System.Windows.Forms.CheckBox()
        Me.tabSecurity = New System.Windows.Forms.TabPage()
        Me.txtBlockedSites = New System.Windows.Forms.TextBox()
        Me.lblBlockedSites = New System.Windows.Forms.Label()
        Me.chkPopUp = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.TabControl1.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabDownloads.SuspendLayout()
        Me.tabSecurity.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabGeneral)
        Me.TabControl1.Controls.Add(Me.tabDownloads)
        Me.TabControl1.Controls.Add(Me.tabSecurity)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(396, 300)
        Me.TabControl1.TabIndex = 0
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.chkSuggest)
        Me.tabGeneral.Controls.Add(Me.chkShowTitle)
        Me.tabGeneral.Controls.Add(Me.chkNoWarn)
        Me.tabGeneral.Controls.Add(Me.chkUpdate)
        Me.tabGeneral.Controls.Add(Me.cboSearch)
        Me.tabGeneral.Controls.Add(Me.lblSearch)
        Me.tabGeneral.Controls.Add(Me.txtHomepage)
        Me.tabGeneral.Controls.Add(Me.lblHomepage)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeneral.Size = New System.Drawing.Size(388, 274)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'chkSuggest
        '
        Me.chkSuggest.AutoSize = True
        Me.chkSuggest.Location = New System.Drawing.Point(11, 145)
        Me.chkSuggest.Name = "chkSuggest"
        Me.chkSuggest.Size = New System.Drawing.Size(114, 17)
        Me.chkSuggest.TabIndex = 7
        Me.chkSuggest.Text = "Suggest addresses"
        Me.chkSuggest.UseVisualStyleBackColor = True
        '
        'chkShowTitle
        '
        Me.chkShowTitle.AutoSize = True
        Me.chkShowTitle.Location = New System.Drawing.Point(11, 122)
        Me.chkShowTitle.Name = "chkShowTitle"
        Me.chkShowTitle.Size = New System.Drawing.Size(238, 17)
        Me.chkShowTitle.TabIndex = 6
        Me.chkShowTitle.Text = "Show the page title on the system tray icon"
        Me.chkShowTitle.UseVisualStyleBackColor = True
        '
        'chkNoWarn
        '
        Me.chkNoWarn.AutoSize = True
        Me.chkNoWarn.Location = New System.Drawing.Point(11, 99)
        Me.chkNoWarn.Name = "chkNoWarn"
        Me.chkNoWarn.Size = New System.Drawing.Size(218, 17)
        Me.chkNoWarn.TabIndex = 5
        Me.chkNoWarn.Text = "Do not warn when closing multiple tabs"
        Me.chkNoWarn.UseVisualStyleBackColor = True
        '
        'chkUpdate
        '
        Me.chkUpdate.AutoSize = True
        Me.chkUpdate.Location = New System.Drawing.Point(11, 76)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Size = New System.Drawing.Size(186, 17)
        Me.chkUpdate.TabIndex = 4
        Me.chkUpdate.Text = "Check for a new version at start"
        Me.chkUpdate.UseVisualStyleBackColor = True
        '
        'cboSearch
        '
        Me.cboSearch.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Items.AddRange(New Object() {"Google", "You Tube", "Yahoo!", "Wikipedia", "Bing", "Ask"})
        Me.cboSearch.Location = New System.Drawing.Point(100, 41)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(150, 21)
        Me.cboSearch.TabIndex = 3
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Location = New System.Drawing.Point(8, 44)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(65, 13)
        Me.lblSearch.TabIndex = 2
        Me.lblSearch.Text = "Search with:"
        '
        'txtHomepage
        '
        Me.txtHomepage.Location = New System.Drawing.Point(100, 12)
        Me.txtHomepage.Name = "txtHomepage"
        Me.txtHomepage.Size = New System.Drawing.Size(276, 20)
        Me.txtHomepage.TabIndex = 1
        '
        'lblHomepage
        '
        Me.lblHomepage.AutoSize = True
        Me.lblHomepage.Location = New System.Drawing.Point(8, 15)
        Me.lblHomepage.Name = "lblHomepage"
        Me.lblHomepage.Size = New System.Drawing.Size(62, 13)
        Me.lblHomepage.TabIndex = 0
        Me.lblHomepage.Text = "Homepage:"
        '
        'tabDownloads
        '
        Me.tabDownloads.Controls.Add(Me.txtFilesToDL)
        Me.tabDownloads.Controls.Add(Me.lblFilesToDL)
        Me.tabDownloads.Controls.Add(Me.chkUseDLManager)
        Me.tabDownloads.Location = New System.Drawing.Point(4, 22)
        Me.tabDownloads.Name = "tabDownloads"
        Me.tabDownloads.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDownloads.Size = New System.Drawing.Size(388, 274)
        Me.tabDownloads.TabIndex = 1
        Me.tabDownloads.Text = "Downloads"
        Me.tabDownloads.UseVisualStyleBackColor = True
        '
        'txtFilesToDL
        '
        Me.txtFilesToDL.AcceptsReturn = True
        Me.txtFilesToDL.Location = New System.Drawing.Point(11, 58)
        Me.txtFilesToDL.Multiline = True
        Me.txtFilesToDL.Name = "txtFilesToDL"
        Me.txtFilesToDL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFilesToDL.Size = New System.Drawing.Size(365, 205)
        Me.txtFilesToDL.TabIndex = 2
        '
        'lblFilesToDL
        '
        Me.lblFilesToDL.AutoSize = True
        Me.lblFilesToDL.Location = New System.Drawing.Point(8, 39)
        Me.lblFilesToDL.Name = "lblFilesToDL"
        Me.lblFilesToDL.Size = New System.Drawing.Size(300, 13)
        Me.lblFilesToDL.TabIndex = 1
        Me.lblFilesToDL.Text = "Download addresses that end with (one ending a line):"
        '
        'chkUseDLManager
        '
        Me.chkUseDLManager.AutoSize = True
        Me.chkUseDLManager.Location = New System.Drawing.Point(11, 12)
        Me.chkUseDLManager.Name = "chkUseDLManager"
        Me.chkUseDLManager.Size = New System.Drawing.Size(158, 17)
        Me.chkUseDLManager.TabIndex = 0
        Me.chkUseDLManager.Text = "Use the download manager"
        Me.chkUseDLManager.UseVisualStyleBackColor = True
        '
        'tabSecurity
        '
        Me.tabSecurity.Controls.Add(Me.txtBlockedSites)
        Me.tabSecurity.Controls.Add(Me.lblBlockedSites)
        Me.tabSecurity.Controls.Add(Me.chkPopUp)
        Me.tabSecurity.Location = New System.Drawing.Point(4, 22)
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSecurity.Size = New System.Drawing.Size(388, 274)
        Me.tabSecurity.TabIndex = 2
        Me.tabSecurity.Text = "Security"
        Me.tabSecurity.UseVisualStyleBackColor = True
        '
        'txtBlockedSites
        '
        Me.txtBlockedSites.AcceptsReturn = True
        Me.txtBlockedSites.Location = New System.Drawing.Point(11, 58)
        Me.txtBlockedSites.Multiline = True
        Me.txtBlockedSites.Name = "txtBlockedSites"
        Me.txtBlockedSites.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBlockedSites.Size = New System.Drawing.Size(365, 205)
        Me.txtBlockedSites.TabIndex = 2
        '
        'lblBlockedSites
        '
        Me.lblBlockedSites.AutoSize = True
        Me.lblBlockedSites.Location = New System.Drawing.Point(8, 39)
        Me.lblBlockedSites.Name = "lblBlockedSites"
        Me.lblBlockedSites.Size = New System.Drawing.Size(200, 13)
        Me.lblBlockedSites.TabIndex = 1
        Me.lblBlockedSites.Text = "Blocked sites (one address a line):"
        '
        'chkPopUp
        '
        Me.chkPopUp.AutoSize = True
        Me.chkPopUp.Location = New System.Drawing.Point(11, 12)
        Me.chkPopUp.Name = "chkPopUp"
        Me.chkPopUp.Size = New System.Drawing.Size(93, 17)
        Me.chkPopUp.TabIndex = 0
        Me.chkPopUp.Text = "Block pop-ups"
        Me.chkPopUp.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(252, 322)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(333, 322)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(420, 357)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.TabControl1.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        Me.tabDownloads.ResumeLayout(False)
        Me.tabDownloads.PerformLayout()
        Me.tabSecurity.ResumeLayout(False)
        Me.tabSecurity.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents lblHomepage As System.Windows.Forms.Label
    Friend WithEvents txtHomepage As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents chkUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoWarn As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowTitle As System.Windows.Forms.CheckBox
    Friend WithEvents chkSuggest As System.Windows.Forms.CheckBox
    Friend WithEvents tabDownloads As System.Windows.Forms.TabPage
    Friend WithEvents chkUseDLManager As System.Windows.Forms.CheckBox
    Friend WithEvents lblFilesToDL As System.Windows.Forms.Label
    Friend WithEvents txtFilesToDL As System.Windows.Forms.TextBox
    Friend WithEvents tabSecurity As System.Windows.Forms.TabPage
    Friend WithEvents chkPopUp As System.Windows.Forms.CheckBox
    Friend WithEvents lblBlockedSites As System.Windows.Forms.Label
    Friend WithEvents txtBlockedSites As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
