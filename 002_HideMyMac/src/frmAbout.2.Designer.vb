Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblVer = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblLisc = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.cmdGUIOk = New fsButton.fsButton
        Me.SuspendLayout()
        '
        'lblVer
        '
        Me.lblVer.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblVer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVer.Location = New System.Drawing.Point(120, 16)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(208, 18)
        Me.lblVer.TabIndex = 0
        Me.lblVer.Text = "Hide My IP"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(120, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Copyright © 2006 Example Software, Inc."
        '
        'lblLisc
        '
        Me.lblLisc.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblLisc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLisc.Location = New System.Drawing.Point(120, 88)
        Me.lblLisc.Name = "lblLisc"
        Me.lblLisc.Size = New System.Drawing.Size(320, 18)
        Me.lblLisc.TabIndex = 2
        Me.lblLisc.Text = "License Code:"
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdClose.Location = New System.Drawing.Point(344, 168)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(84, 29)
        Me.cmdClose.TabIndex = 4
        Me.cmdClose.TabStop = False
        Me.cmdClose.Text = "Ok"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(120, 48)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(152, 19)
        Me.LinkLabel1.TabIndex = 5
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.vendor.example/"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.Blue
        '
        'cmdGUIOk
        '
        Me.cmdGUIOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGUIOk.ButtonTheme = fsButton.fsButton.Themes.Mac
        Me.cmdGUIOk.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGUIOk.Location = New System.Drawing.Point(352, 120)
        Me.cmdGUIOk.Name = "cmdGUIOk"
        Me.cmdGUIOk.Size = New System.Drawing.Size(80, 28)
        Me.cmdGUIOk.TabIndex = 92
        Me.cmdGUIOk.Text = "&Ok"
        Me.cmdGUIOk.ThemeColor = System.Drawing.Color.Empty
        '
        'frmAbout
        '
        Me.AcceptButton = Me.cmdClose
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(442, 158)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdGUIOk, Me.LinkLabel1, Me.cmdClose, Me.lblLisc, Me.Label2, Me.lblVer})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Hide My MAC Address"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdGUIOk As fsButton.fsButton
End Class
