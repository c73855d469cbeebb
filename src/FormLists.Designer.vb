<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FormLists
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLists))
        Me.TooltipMain = New DevExpress.Utils.ToolTipController(Me.components)
        Me.TooltipControl = New DevExpress.Utils.ToolTipControlInfo
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.cmd_delete = New DevExpress.XtraEditors.SimpleButton
        Me.LV_ENTRIES = New LidorSystems.IntegralUI.Lists.ListView
        Me.header_path = New LidorSystems.IntegralUI.Lists.ListViewEx.ColumnHeaderEx
        Me.header_report = New LidorSystems.IntegralUI.Lists.ListViewEx.ColumnHeaderEx
        Me.header_type = New LidorSystems.IntegralUI.Lists.ListViewEx.ColumnHeaderEx
        Me.header_size = New LidorSystems.IntegralUI.Lists.ListViewEx.ColumnHeaderEx
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.cmd_Ok = New DevExpress.XtraEditors.SimpleButton
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TooltipMain
        '
        Me.TooltipMain.AllowHtmlText = True
        '
        'TooltipControl
        '
        Me.TooltipControl.AllowHtmlText = True
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.White
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.Controls.Add(Me.cmd_delete)
        Me.GroupControl1.Controls.Add(Me.LV_ENTRIES)
        Me.GroupControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupControl1.Location = New System.Drawing.Point(0, 0)
        Me.GroupControl1.LookAndFeel.SkinName = "Money Twins"
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(539, 354)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Log List Content"
        '
        'cmd_delete
        '
        Me.cmd_delete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_delete.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd_delete.Appearance.Options.UseBorderColor = True
        Me.cmd_delete.Location = New System.Drawing.Point(409, 326)
        Me.cmd_delete.Name = "cmd_delete"
        Me.cmd_delete.Size = New System.Drawing.Size(98, 23)
        Me.cmd_delete.TabIndex = 4
        Me.cmd_delete.Text = "Delete report"
        Me.TooltipMain.SetToolTip(Me.cmd_delete, Nothing)
        '
        'LV_ENTRIES
        '
        Me.LV_ENTRIES.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LV_ENTRIES.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.header_path, Me.header_report, Me.header_type, Me.header_size})
        Me.LV_ENTRIES.FullRowSelect = True
        Me.LV_ENTRIES.Location = New System.Drawing.Point(7, 22)
        Me.LV_ENTRIES.Name = "LV_ENTRIES"
        Me.LV_ENTRIES.ShowItemToolTips = True
        Me.LV_ENTRIES.Size = New System.Drawing.Size(525, 298)
        Me.LV_ENTRIES.SortColumn = 1
        Me.LV_ENTRIES.SpecialImageEntUnC = Nothing
        Me.LV_ENTRIES.SpecialImageEntUnE = Nothing
        Me.LV_ENTRIES.SpecialImageSetUnC = Nothing
        Me.LV_ENTRIES.SpecialImageSetUnE = Nothing
        Me.LV_ENTRIES.SpecialIndent = 20
        Me.TooltipMain.SetSuperTip(Me.LV_ENTRIES, Nothing)
        Me.LV_ENTRIES.TabIndex = 0
        Me.LV_ENTRIES.UseDisableBmp = True
        Me.LV_ENTRIES.UseItemSelectionBmp = True
        Me.LV_ENTRIES.UseSelectedBmp = True
        Me.LV_ENTRIES.View = System.Windows.Forms.View.Details
        '
        'header_path
        '
        Me.header_path.CheckBoxes = False
        Me.header_path.Checked = False
        Me.header_path.Chunks = CType(resources.GetObject("header_path.Chunks"), System.Collections.Generic.List(Of LidorSystems.IntegralUI.Lists.ColumnChunkBase))
        Me.header_path.Text = "File Path"
        Me.header_path.Width = 144
        '
        'header_report
        '
        Me.header_report.CheckBoxes = False
        Me.header_report.Checked = False
        Me.header_report.Chunks = CType(resources.GetObject("header_report.Chunks"), System.Collections.Generic.List(Of LidorSystems.IntegralUI.Lists.ColumnChunkBase))
        Me.header_report.Text = "Report"
        Me.header_report.Width = 169
        '
        'header_type
        '
        Me.header_type.CheckBoxes = False
        Me.header_type.Checked = False
        Me.header_type.Chunks = CType(resources.GetObject("header_type.Chunks"), System.Collections.Generic.List(Of LidorSystems.IntegralUI.Lists.ColumnChunkBase))
        Me.header_type.Text = "Type"
        Me.header_type.Width = 126
        '
        'header_size
        '
        Me.header_size.CheckBoxes = False
        Me.header_size.Checked = False
        Me.header_size.Chunks = CType(resources.GetObject("header_size.Chunks"), System.Collections.Generic.List(Of LidorSystems.IntegralUI.Lists.ColumnChunkBase))
        Me.header_size.Text = "Size (bytes)"
        Me.header_size.Width = 82
        '
        'GroupControl2
        '
        Me.GroupControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.BorderColor = System.Drawing.Color.White
        Me.GroupControl2.Appearance.Options.UseBackColor = True
        Me.GroupControl2.Appearance.Options.UseBorderColor = True
        Me.GroupControl2.Controls.Add(Me.cmd_Ok)
        Me.GroupControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupControl2.Location = New System.Drawing.Point(0, 319)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(539, 35)
        Me.GroupControl2.TabIndex = 3
        '
        'cmd_Ok
        '
        Me.cmd_Ok.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmd_Ok.Appearance.Options.UseBorderColor = True
        Me.cmd_Ok.Location = New System.Drawing.Point(431, 7)
        Me.cmd_Ok.Name = "cmd_Ok"
        Me.cmd_Ok.Size = New System.Drawing.Size(90, 23)
        Me.cmd_Ok.TabIndex = 4
        Me.cmd_Ok.Text = "Ok"
        Me.TooltipMain.SetToolTip(Me.cmd_Ok, Nothing)
        '
        'FormLists
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 354)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.GroupControl2)
        Me.Name = "FormLists"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lists Manager"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents TooltipMain As DevExpress.Utils.ToolTipController
    Private WithEvents TooltipControl As DevExpress.Utils.ToolTipControlInfo
    Private WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Private WithEvents cmd_delete As DevExpress.XtraEditors.SimpleButton
    Private WithEvents LV_ENTRIES As LidorSystems.IntegralUI.Lists.ListView
    Private WithEvents header_path As LidorSystems.IntegralUI.Lists.ListViewEx.ColumnHeaderEx
    Private WithEvents header_report As LidorSystems.IntegralUI.Lists.ListViewEx.ColumnHeaderEx
    Private WithEvents header_type As LidorSystems.IntegralUI.Lists.ListViewEx.ColumnHeaderEx
    Private WithEvents header_size As LidorSystems.IntegralUI.Lists.ListViewEx.ColumnHeaderEx
    Private WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Private WithEvents cmd_Ok As DevExpress.XtraEditors.SimpleButton
End Class
