<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class key
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents myTitleBar As gdtitle.gdTitleBar
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents cmdOk As fsButton.fsButton
    Friend WithEvents cmdCancel As fsButton.fsButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.myTitleBar = New gdtitle.gdTitleBar()
        Me.lblKey = New System.Windows.Forms.Label()
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.cmdOk = New fsButton.fsButton()
        Me.cmdCancel = New fsButton.fsButton()
        Me.SuspendLayout()
        '
        'myTitleBar
        '
        Me.myTitleBar.CaptionTitleImage = Global.HideMyMac.My.Resources.Resources.cap
        Me.myTitleBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.myTitleBar.Name = "myTitleBar"
        Me.myTitleBar.Size = New System.Drawing.Size(360, 24)
        Me.myTitleBar.TabIndex = 0
        Me.myTitleBar.Text = "Unlock Hide My MAC Address"
        '
        'lblKey
        '
        Me.lblKey.BackColor = System.Drawing.Color.Transparent
        Me.lblKey.Location = New System.Drawing.Point(12, 40)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = New System.Drawing.Size(80, 16)
        Me.lblKey.TabIndex = 1
        Me.lblKey.Text = "License Key:"
        '
        'txtKey
        '
        Me.txtKey.Location = New System.Drawing.Point(96, 37)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(252, 20)
        Me.txtKey.TabIndex = 2
        '
        'cmdOk
        '
        Me.cmdOk.ButtonTheme = fsButton.fsButton.Themes.Silver
        Me.cmdOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(180, 72)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(80, 28)
        Me.cmdOk.TabIndex = 3
        Me.cmdOk.Text = "&Unlock"
        Me.cmdOk.ThemeColor = System.Drawing.Color.Empty
        '
        'cmdCancel
        '
        Me.cmdCancel.ButtonTheme = fsButton.fsButton.Themes.Silver
        Me.cmdCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(268, 72)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 28)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.ThemeColor = System.Drawing.Color.Empty
        '
        'key
        '
        Me.AcceptButton = Me.cmdOk
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(360, 112)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.txtKey)
        Me.Controls.Add(Me.lblKey)
        Me.Controls.Add(Me.myTitleBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "key"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Unlock Hide My MAC Address"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
