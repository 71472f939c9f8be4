<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xmlist
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(xmlist))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.XmidDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XmmcDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FblDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cjrq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.XmlistBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SystemdataDataSet = New 自动输入系统.systemdataDataSet()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.XmlistTableAdapter = New 自动输入系统.systemdataDataSetTableAdapters.xmlistTableAdapter()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XmlistBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemdataDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.AutoGenerateColumns = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.XmidDataGridViewTextBoxColumn, Me.XmmcDataGridViewTextBoxColumn, Me.FblDataGridViewTextBoxColumn, Me.cjrq})
        Me.DataGridView1.DataSource = Me.XmlistBindingSource
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 30
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(595, 234)
        Me.DataGridView1.TabIndex = 1
        '
        'XmidDataGridViewTextBoxColumn
        '
        Me.XmidDataGridViewTextBoxColumn.DataPropertyName = "xmid"
        Me.XmidDataGridViewTextBoxColumn.HeaderText = "方案序号"
        Me.XmidDataGridViewTextBoxColumn.Name = "XmidDataGridViewTextBoxColumn"
        Me.XmidDataGridViewTextBoxColumn.ReadOnly = True
        Me.XmidDataGridViewTextBoxColumn.Width = 78
        '
        'XmmcDataGridViewTextBoxColumn
        '
        Me.XmmcDataGridViewTextBoxColumn.DataPropertyName = "xmmc"
        Me.XmmcDataGridViewTextBoxColumn.HeaderText = "方案名称"
        Me.XmmcDataGridViewTextBoxColumn.Name = "XmmcDataGridViewTextBoxColumn"
        Me.XmmcDataGridViewTextBoxColumn.ReadOnly = True
        Me.XmmcDataGridViewTextBoxColumn.Width = 260
        '
        'FblDataGridViewTextBoxColumn
        '
        Me.FblDataGridViewTextBoxColumn.DataPropertyName = "fbl"
        Me.FblDataGridViewTextBoxColumn.HeaderText = "分辨率"
        Me.FblDataGridViewTextBoxColumn.Name = "FblDataGridViewTextBoxColumn"
        Me.FblDataGridViewTextBoxColumn.ReadOnly = True
        '
        'cjrq
        '
        Me.cjrq.DataPropertyName = "cjrq"
        Me.cjrq.HeaderText = "创建日期"
        Me.cjrq.Name = "cjrq"
        Me.cjrq.ReadOnly = True
        Me.cjrq.Width = 240
        '
        'XmlistBindingSource
        '
        Me.XmlistBindingSource.DataMember = "xmlist"
        Me.XmlistBindingSource.DataSource = Me.SystemdataDataSet
        '
        'SystemdataDataSet
        '
        Me.SystemdataDataSet.DataSetName = "systemdataDataSet"
        Me.SystemdataDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.DataGridView1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 59)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(595, 234)
        Me.Panel2.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(83, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(122, 27)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "打开方案"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(595, 59)
        Me.Panel1.TabIndex = 2
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(223, 17)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(79, 27)
        Me.Button4.TabIndex = 32
        Me.Button4.Text = "新建方案"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(308, 17)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(67, 27)
        Me.Button2.TabIndex = 31
        Me.Button2.Text = "删除方案"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(464, 17)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(69, 27)
        Me.Button3.TabIndex = 30
        Me.Button3.Text = "退出"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'XmlistTableAdapter
        '
        Me.XmlistTableAdapter.ClearBeforeFill = True
        '
        'xmlist
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 293)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "xmlist"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "方案列表"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XmlistBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemdataDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents SystemdataDataSet As 自动输入系统.systemdataDataSet
    Friend WithEvents XmlistBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents XmlistTableAdapter As 自动输入系统.systemdataDataSetTableAdapters.xmlistTableAdapter
    Friend WithEvents JgsjDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SjdwDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cjrq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents XmidDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents XmmcDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FblDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
