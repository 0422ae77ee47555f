Partial Class frmAdapter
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAdapter))
        Me.lstAdapters = New System.Windows.Forms.ListView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cmdSelect = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdGUISelect = New fsButton.fsButton
        Me.cmdGUICancel = New fsButton.fsButton
        Me.cmdRefresh = New fsButton.fsButton
        Me.SuspendLayout()
        '
        'lstAdapters
        '
        Me.lstAdapters.AutoArrange = False
        Me.lstAdapters.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAdapters.FullRowSelect = True
        Me.lstAdapters.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstAdapters.HideSelection = False
        Me.lstAdapters.Name = "lstAdapters"
        Me.lstAdapters.Size = New System.Drawing.Size(632, 196)
        Me.lstAdapters.TabIndex = 0
        Me.lstAdapters.View = System.Windows.Forms.View.Details
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 156)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(632, 40)
        Me.Panel1.TabIndex = 1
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
        '
        'cmdGUISelect
        '
        Me.cmdGUISelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGUISelect.ButtonTheme = fsButton.fsButton.Themes.Mac
        Me.cmdGUISelect.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGUISelect.Location = New System.Drawing.Point(456, 162)
        Me.cmdGUISelect.Name = "cmdGUISelect"
        Me.cmdGUISelect.Size = New System.Drawing.Size(80, 28)
        Me.cmdGUISelect.TabIndex = 91
        Me.cmdGUISelect.Text = "&Select"
        Me.cmdGUISelect.ThemeColor = System.Drawing.Color.Empty
        '
        'cmdGUICancel
        '
        Me.cmdGUICancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGUICancel.ButtonTheme = fsButton.fsButton.Themes.Mac
        Me.cmdGUICancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGUICancel.Location = New System.Drawing.Point(544, 162)
        Me.cmdGUICancel.Name = "cmdGUICancel"
        Me.cmdGUICancel.Size = New System.Drawing.Size(80, 28)
        Me.cmdGUICancel.TabIndex = 92
        Me.cmdGUICancel.Text = "&Cancel"
        Me.cmdGUICancel.ThemeColor = System.Drawing.Color.Empty
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdRefresh.ButtonTheme = fsButton.fsButton.Themes.Mac
        Me.cmdRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRefresh.Location = New System.Drawing.Point(8, 162)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(128, 28)
        Me.cmdRefresh.TabIndex = 93
        Me.cmdRefresh.Text = "&Refresh Adapter Info"
        Me.cmdRefresh.ThemeColor = System.Drawing.Color.Empty
        '
        'frmAdapter
        '
        Me.AcceptButton = Me.cmdSelect
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(632, 196)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.cmdRefresh, Me.cmdGUICancel, Me.cmdGUISelect, Me.Panel1, Me.lstAdapters, Me.cmdCancel, Me.cmdSelect})
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(340, 200)
        Me.Name = "frmAdapter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Network Adapter"
        Me.ResumeLayout(False)

    End Sub

End Class
