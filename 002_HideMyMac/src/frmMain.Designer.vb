<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
    Friend WithEvents lblCaptions As System.Windows.Forms.Label
    Friend WithEvents lblAdapter As System.Windows.Forms.Label
    Friend WithEvents cmdAdapter As fsButton.fsButton
    Friend WithEvents cmdAbout As fsButton.fsButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.myTitleBar = New gdtitle.gdTitleBar()
        Me.lblCaptions = New System.Windows.Forms.Label()
        Me.lblAdapter = New System.Windows.Forms.Label()
        Me.cmdAdapter = New fsButton.fsButton()
        Me.cmdAbout = New fsButton.fsButton()
        Me.SuspendLayout()
        '
        'myTitleBar
        '
        Me.myTitleBar.CaptionTitleImage = Global.HideMyMac.My.Resources.Resources.cap
        Me.myTitleBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.myTitleBar.Name = "myTitleBar"
        Me.myTitleBar.Size = New System.Drawing.Size(440, 24)
        Me.myTitleBar.TabIndex = 0
        Me.myTitleBar.Text = "Hide My MAC Address"
        '
        'lblCaptions
        '
        Me.lblCaptions.BackColor = System.Drawing.Color.Transparent
        Me.lblCaptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaptions.Location = New System.Drawing.Point(12, 36)
        Me.lblCaptions.Name = "lblCaptions"
        Me.lblCaptions.Size = New System.Drawing.Size(120, 64)
        Me.lblCaptions.TabIndex = 1
        Me.lblCaptions.Text = "Network Adapter:" & vbCrLf & "Connection Name:" & vbCrLf & "IP Address:" & vbCrLf & "Current MAC:"
        '
        'lblAdapter
        '
        Me.lblAdapter.BackColor = System.Drawing.Color.Transparent
        Me.lblAdapter.Location = New System.Drawing.Point(136, 36)
        Me.lblAdapter.Name = "lblAdapter"
        Me.lblAdapter.Size = New System.Drawing.Size(292, 64)
        Me.lblAdapter.TabIndex = 2
        '
        'cmdAdapter
        '
        Me.cmdAdapter.ButtonTheme = fsButton.fsButton.Themes.Silver
        Me.cmdAdapter.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdapter.Location = New System.Drawing.Point(200, 112)
        Me.cmdAdapter.Name = "cmdAdapter"
        Me.cmdAdapter.Size = New System.Drawing.Size(120, 28)
        Me.cmdAdapter.TabIndex = 3
        Me.cmdAdapter.Text = "&Choose Adapter"
        Me.cmdAdapter.ThemeColor = System.Drawing.Color.Empty
        '
        'cmdAbout
        '
        Me.cmdAbout.ButtonTheme = fsButton.fsButton.Themes.Silver
        Me.cmdAbout.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbout.Location = New System.Drawing.Point(328, 112)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(100, 28)
        Me.cmdAbout.TabIndex = 4
        Me.cmdAbout.Text = "&About"
        Me.cmdAbout.ThemeColor = System.Drawing.Color.Empty
        '
        'frmMain
        '
        Me.ClientSize = New System.Drawing.Size(440, 152)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.cmdAdapter)
        Me.Controls.Add(Me.lblAdapter)
        Me.Controls.Add(Me.lblCaptions)
        Me.Controls.Add(Me.myTitleBar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hide My MAC Address"
        Me.ResumeLayout(False)

    End Sub

End Class
