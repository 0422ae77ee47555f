<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdapter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstAdapters As System.Windows.Forms.ListView
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSelect As System.Windows.Forms.Button
    Friend WithEvents cmdGUISelect As System.Windows.Forms.Button
    Friend WithEvents cmdGUICancel As System.Windows.Forms.Button
    Friend WithEvents myTitleBar As gdtitle.gdTitleBar
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdapter))
        Me.lstAdapters = New System.Windows.Forms.ListView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdGUISelect = New System.Windows.Forms.Button
        Me.cmdRefresh = New System.Windows.Forms.Button
        Me.cmdGUICancel = New System.Windows.Forms.Button
        Me.cmdSelect = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.myTitleBar = New gdtitle.gdTitleBar
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstAdapters
        '
        Me.lstAdapters.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstAdapters.AutoArrange = False
        Me.lstAdapters.FullRowSelect = True
        Me.lstAdapters.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstAdapters.HideSelection = False
        Me.lstAdapters.Location = New System.Drawing.Point(12, 30)
        Me.lstAdapters.Name = "lstAdapters"
        Me.lstAdapters.Size = New System.Drawing.Size(613, 160)
        Me.lstAdapters.TabIndex = 0
        Me.lstAdapters.UseCompatibleStateImageBehavior = False
        Me.lstAdapters.View = System.Windows.Forms.View.Details
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cmdGUISelect)
        Me.Panel1.Controls.Add(Me.cmdRefresh)
        Me.Panel1.Controls.Add(Me.cmdGUICancel)
        Me.Panel1.Location = New System.Drawing.Point(3, 190)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(626, 38)
        Me.Panel1.TabIndex = 1
        '
        'cmdGUISelect
        '
        Me.cmdGUISelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGUISelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGUISelect.Image = My.Resources.Resources.button_ok
        Me.cmdGUISelect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGUISelect.Location = New System.Drawing.Point(455, 3)
        Me.cmdGUISelect.Name = "cmdGUISelect"
        Me.cmdGUISelect.Size = New System.Drawing.Size(80, 28)
        Me.cmdGUISelect.TabIndex = 91
        Me.cmdGUISelect.Text = "&Select"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefresh.Image = My.Resources.Resources.reload
        Me.cmdRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRefresh.Location = New System.Drawing.Point(9, 3)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(146, 28)
        Me.cmdRefresh.TabIndex = 93
        Me.cmdRefresh.Text = "&Refresh Adapter Info"
        Me.cmdRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdGUICancel
        '
        Me.cmdGUICancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGUICancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGUICancel.Image = My.Resources.Resources.button_cancel1
        Me.cmdGUICancel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdGUICancel.Location = New System.Drawing.Point(541, 3)
        Me.cmdGUICancel.Name = "cmdGUICancel"
        Me.cmdGUICancel.Size = New System.Drawing.Size(80, 28)
        Me.cmdGUICancel.TabIndex = 92
        Me.cmdGUICancel.Text = "&Cancel"
        '
        'cmdSelect
        '
        Me.cmdSelect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelect.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdSelect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSelect.Location = New System.Drawing.Point(24, 104)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(72, 33)
        Me.cmdSelect.TabIndex = 39
        Me.cmdSelect.TabStop = False
        Me.cmdSelect.Text = "&Select"
        Me.cmdSelect.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.Location = New System.Drawing.Point(24, 56)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(72, 33)
        Me.cmdCancel.TabIndex = 38
        Me.cmdCancel.TabStop = False
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'myTitleBar
        '
        Me.myTitleBar.CaptionTitleImage = My.Resources.Resources.cap
        Me.myTitleBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.myTitleBar.Location = New System.Drawing.Point(0, 0)
        Me.myTitleBar.Name = "myTitleBar"
        Me.myTitleBar.Size = New System.Drawing.Size(637, 24)
        Me.myTitleBar.TabIndex = 95
        '
        'frmAdapter
        '
        Me.AcceptButton = Me.cmdSelect
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(637, 230)
        Me.Controls.Add(Me.myTitleBar)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lstAdapters)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(340, 200)
        Me.Name = "frmAdapter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
