Partial Class diskcleanup
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(diskcleanup))
        Dim ColumnFormatStyle1 As LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle()
        Dim ColumnBorderCornerShape4 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim HeaderBorderCornerShape4 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim ColumnHeader8 As LidorSystems.IntegralUI.Lists.ListViewColumn = New LidorSystems.IntegralUI.Lists.ListViewColumn()
        Dim ColumnHeader21 As LidorSystems.IntegralUI.Lists.ListViewColumn = New LidorSystems.IntegralUI.Lists.ListViewColumn()
        Dim ColumnHeader15 As LidorSystems.IntegralUI.Lists.ListViewColumn = New LidorSystems.IntegralUI.Lists.ListViewColumn()
        Dim ControlFormatStyle1 As LidorSystems.IntegralUI.Style.ControlFormatStyle = New LidorSystems.IntegralUI.Style.ControlFormatStyle()
        Dim BorderCornerShape6 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim GroupFormatStyle1 As LidorSystems.IntegralUI.Lists.Style.ListViewGroupFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListViewGroupFormatStyle()
        Dim BorderCornerShape5 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim ColumnFormatStyle2 As LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle()
        Dim ColumnBorderCornerShape7 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim HeaderBorderCornerShape7 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim ColumnHeader1 As LidorSystems.IntegralUI.Lists.ListViewColumn = New LidorSystems.IntegralUI.Lists.ListViewColumn()
        Dim ColumnHeader25 As LidorSystems.IntegralUI.Lists.ListViewColumn = New LidorSystems.IntegralUI.Lists.ListViewColumn()
        Dim ControlFormatStyle2 As LidorSystems.IntegralUI.Style.ControlFormatStyle = New LidorSystems.IntegralUI.Style.ControlFormatStyle()
        Dim BorderCornerShape8 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim GroupFormatStyle3 As LidorSystems.IntegralUI.Lists.Style.ListViewGroupFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListViewGroupFormatStyle()
        Dim BorderCornerShape7 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim ColumnFormatStyle3 As LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle()
        Dim ColumnBorderCornerShape5 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim HeaderBorderCornerShape5 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim ColumnHeader3 As LidorSystems.IntegralUI.Lists.ListViewColumn = New LidorSystems.IntegralUI.Lists.ListViewColumn()
        Dim ColumnFormatStyle4 As LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle()
        Dim ColumnHeader4 As LidorSystems.IntegralUI.Lists.ListViewColumn = New LidorSystems.IntegralUI.Lists.ListViewColumn()
        Dim ColumnFormatStyle5 As LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle()
        Dim ColumnHeader5 As LidorSystems.IntegralUI.Lists.ListViewColumn = New LidorSystems.IntegralUI.Lists.ListViewColumn()
        Dim ColumnFormatStyle6 As LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListColumnFormatStyle()
        Dim ControlFormatStyle3 As LidorSystems.IntegralUI.Style.ControlFormatStyle = New LidorSystems.IntegralUI.Style.ControlFormatStyle()
        Dim BorderCornerShape10 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim GroupFormatStyle5 As LidorSystems.IntegralUI.Lists.Style.ListViewGroupFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListViewGroupFormatStyle()
        Dim BorderCornerShape9 As LidorSystems.IntegralUI.Style.BorderCornerShape = New LidorSystems.IntegralUI.Style.BorderCornerShape()
        Dim ListViewGroup1 As LidorSystems.IntegralUI.Lists.ListViewGroup = New LidorSystems.IntegralUI.Lists.ListViewGroup()
        Dim GroupFormatStyle2 As LidorSystems.IntegralUI.Lists.Style.ListViewGroupFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListViewGroupFormatStyle()
        Dim GroupHoverStyle5 As LidorSystems.IntegralUI.Lists.Style.ListViewGroupColorStyle = New LidorSystems.IntegralUI.Lists.Style.ListViewGroupColorStyle()
        Dim GroupNormalStyle5 As LidorSystems.IntegralUI.Lists.Style.ListViewGroupColorStyle = New LidorSystems.IntegralUI.Lists.Style.ListViewGroupColorStyle()
        Dim ListViewGroup2 As LidorSystems.IntegralUI.Lists.ListViewGroup = New LidorSystems.IntegralUI.Lists.ListViewGroup()
        Dim GroupFormatStyle4 As LidorSystems.IntegralUI.Lists.Style.ListViewGroupFormatStyle = New LidorSystems.IntegralUI.Lists.Style.ListViewGroupFormatStyle()
        Dim GroupHoverStyle6 As LidorSystems.IntegralUI.Lists.Style.ListViewGroupColorStyle = New LidorSystems.IntegralUI.Lists.Style.ListViewGroupColorStyle()
        Dim GroupNormalStyle6 As LidorSystems.IntegralUI.Lists.Style.ListViewGroupColorStyle = New LidorSystems.IntegralUI.Lists.Style.ListViewGroupColorStyle()
        Me.Panel_First = New DevExpress.XtraEditors.PanelControl()
        Me.btn_register1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me.ImageComboBoxEdit1 = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl()
        Me.RichListView1 = New LidorSystems.IntegralUI.Lists.ListView()
        Me.CheckEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_StartScan = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.DefaultLookAndFeel1 = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        Me.Panel_Second = New DevExpress.XtraEditors.PanelControl()
        Me.btn_register2 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.lbl_progress = New DevExpress.XtraEditors.LabelControl()
        Me.LoadingGif = New System.Windows.Forms.PictureBox()
        Me.Progressbar_AnalyzeDrive = New DevExpress.XtraEditors.ProgressBarControl()
        Me.Progressbar_AnalyzeFS = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.RichlistView2 = New LidorSystems.IntegralUI.Lists.ListView()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_ScantoFinish = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.Panel_Last = New DevExpress.XtraEditors.PanelControl()
        Me.btn_register3 = New DevExpress.XtraEditors.SimpleButton()
        Me.defrag_progress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.RichListView3 = New LidorSystems.IntegralUI.Lists.ListView()
        Me.LabelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn_finish = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.Gif_LoadTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Panel_First, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_First.SuspendLayout()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.RichListView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel_Second, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Second.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.LoadingGif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Progressbar_AnalyzeDrive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Progressbar_AnalyzeFS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.RichlistView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel_Last, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Last.SuspendLayout()
        CType(Me.defrag_progress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RichListView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_First
        '
        Me.Panel_First.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel_First.Controls.Add(Me.btn_register1)
        Me.Panel_First.Controls.Add(Me.LabelControl12)
        Me.Panel_First.Controls.Add(Me.CheckEdit4)
        Me.Panel_First.Controls.Add(Me.ImageComboBoxEdit1)
        Me.Panel_First.Controls.Add(Me.LabelControl14)
        Me.Panel_First.Controls.Add(Me.LabelControl8)
        Me.Panel_First.Controls.Add(Me.PanelControl7)
        Me.Panel_First.Controls.Add(Me.CheckEdit2)
        Me.Panel_First.Controls.Add(Me.CheckEdit1)
        Me.Panel_First.Controls.Add(Me.SimpleButton5)
        Me.Panel_First.Controls.Add(Me.SimpleButton6)
        Me.Panel_First.Controls.Add(Me.btn_StartScan)
        Me.Panel_First.Controls.Add(Me.SimpleButton8)
        Me.Panel_First.Controls.Add(Me.LabelControl10)
        Me.Panel_First.Controls.Add(Me.PanelControl4)
        Me.Panel_First.Location = New System.Drawing.Point(0, 0)
        Me.Panel_First.LookAndFeel.SkinName = "iMaginary"
        Me.Panel_First.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel_First.Name = "Panel_First"
        Me.Panel_First.Size = New System.Drawing.Size(552, 363)
        Me.Panel_First.TabIndex = 3
        '
        'btn_register1
        '
        Me.btn_register1.Image = My.Resources.Resources.res_16x16_register
        Me.btn_register1.Location = New System.Drawing.Point(8, 328)
        Me.btn_register1.LookAndFeel.SkinName = "Black"
        Me.btn_register1.Name = "btn_register1"
        Me.btn_register1.Size = New System.Drawing.Size(91, 24)
        Me.btn_register1.TabIndex = 25
        Me.btn_register1.Text = "Register"
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.Location = New System.Drawing.Point(166, 93)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl12.TabIndex = 24
        Me.LabelControl12.Text = "Choose Actions:"
        '
        'CheckEdit4
        '
        Me.CheckEdit4.Location = New System.Drawing.Point(410, 280)
        Me.CheckEdit4.Name = "CheckEdit4"
        Me.CheckEdit4.Properties.Caption = "Remember My Settings"
        Me.CheckEdit4.Size = New System.Drawing.Size(132, 18)
        Me.CheckEdit4.TabIndex = 23
        '
        'ImageComboBoxEdit1
        '
        Me.ImageComboBoxEdit1.EditValue = 0
        Me.ImageComboBoxEdit1.Location = New System.Drawing.Point(246, 90)
        Me.ImageComboBoxEdit1.Name = "ImageComboBoxEdit1"
        Me.ImageComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 23, True, True, False, DevExpress.Utils.HorzAlignment.Center, CType(Nothing, System.Drawing.Image))})
        Me.ImageComboBoxEdit1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Filesystem, Disk Repair, and Defragmentation", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Scan for Filesystem Errors and Bad Disk Sectors", 1, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Analyze and Defragment Disk Drives", 2, 2)})
        Me.ImageComboBoxEdit1.Properties.SmallImages = Me.ImageCollection1
        Me.ImageComboBoxEdit1.Size = New System.Drawing.Size(295, 20)
        Me.ImageComboBoxEdit1.TabIndex = 22
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'LabelControl14
        '
        Me.LabelControl14.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl14.Appearance.Options.UseBackColor = True
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.Appearance.Options.UseForeColor = True
        Me.LabelControl14.Appearance.Options.UseTextOptions = True
        Me.LabelControl14.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl14.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl14.Location = New System.Drawing.Point(163, 34)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(379, 40)
        Me.LabelControl14.TabIndex = 20
        Me.LabelControl14.Text = "Defragmenting your hard drive greatly increases the speed and response time on yo" & _
            "ur PC.  Defragmenting and error checking will also greatly improve the life of y" & _
            "our disks which will prevent data loss."
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.Location = New System.Drawing.Point(160, 13)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(358, 14)
        Me.LabelControl8.TabIndex = 19
        Me.LabelControl8.Text = "Defragment Drives, Repair Disk Errors, and Cleanup Space."
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.RichListView1)
        Me.PanelControl7.Location = New System.Drawing.Point(163, 116)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(378, 158)
        Me.PanelControl7.TabIndex = 18
        '
        'RichListView1
        '
        Me.RichListView1.CheckBoxes = True
        ColumnFormatStyle1.BorderCornerRadius = 1
        ColumnBorderCornerShape4.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnBorderCornerShape4.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnBorderCornerShape4.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnBorderCornerShape4.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnFormatStyle1.BorderCornerShape = ColumnBorderCornerShape4
        HeaderBorderCornerShape4.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        HeaderBorderCornerShape4.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        HeaderBorderCornerShape4.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        HeaderBorderCornerShape4.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnFormatStyle1.HeaderBorderCornerShape = HeaderBorderCornerShape4
        Me.RichListView1.ColumnFormatStyle = ColumnFormatStyle1
        ColumnHeader8.FooterText = "Footer 1"
        ColumnHeader8.HeaderText = "Drive Information"
        ColumnHeader8.Width = 186
        ColumnHeader21.FooterText = "Footer 2"
        ColumnHeader21.HeaderText = "Total Space"
        ColumnHeader21.Width = 90
        ColumnHeader15.FooterText = "Footer 3"
        ColumnHeader15.HeaderText = "Free Space"
        ColumnHeader15.Width = 85
        Me.RichListView1.Columns.AddRange(New Object() {ColumnHeader8, ColumnHeader21, ColumnHeader15})
        Me.RichListView1.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.RichListView1.ContentPanel.Location = New System.Drawing.Point(2, 2)
        Me.RichListView1.ContentPanel.Name = ""
        Me.RichListView1.ContentPanel.Size = New System.Drawing.Size(370, 150)
        Me.RichListView1.ContentPanel.TabIndex = 3
        Me.RichListView1.ContentPanel.TabStop = False
        Me.RichListView1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichListView1.Footer = False
        BorderCornerShape6.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape6.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape6.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape6.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ControlFormatStyle1.BorderCornerShape = BorderCornerShape6
        Me.RichListView1.FormatStyle = ControlFormatStyle1
        GroupFormatStyle1.BorderCornerRadius = 1
        BorderCornerShape5.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape5.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape5.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape5.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        GroupFormatStyle1.BorderCornerShape = BorderCornerShape5
        Me.RichListView1.GroupFormatStyle = GroupFormatStyle1
        Me.RichListView1.Location = New System.Drawing.Point(2, 2)
        Me.RichListView1.Name = "RichListView1"
        Me.RichListView1.ShowHorizontalScroll = False
        Me.RichListView1.Size = New System.Drawing.Size(374, 154)
        Me.RichListView1.TabIndex = 1
        Me.RichListView1.Text = "ListView1"
        '
        'CheckEdit2
        '
        Me.CheckEdit2.Location = New System.Drawing.Point(282, 280)
        Me.CheckEdit2.Name = "CheckEdit2"
        Me.CheckEdit2.Properties.Caption = "Select None"
        Me.CheckEdit2.Properties.LookAndFeel.SkinName = "Lilian"
        Me.CheckEdit2.Size = New System.Drawing.Size(83, 18)
        Me.CheckEdit2.TabIndex = 14
        '
        'CheckEdit1
        '
        Me.CheckEdit1.EditValue = True
        Me.CheckEdit1.Location = New System.Drawing.Point(166, 280)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Select all Drives"
        Me.CheckEdit1.Properties.LookAndFeel.SkinName = "Lilian"
        Me.CheckEdit1.Size = New System.Drawing.Size(110, 18)
        Me.CheckEdit1.TabIndex = 13
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Location = New System.Drawing.Point(499, 328)
        Me.SimpleButton5.LookAndFeel.SkinName = "Black"
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(37, 24)
        Me.SimpleButton5.TabIndex = 3
        Me.SimpleButton5.Text = "Help"
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Enabled = False
        Me.SimpleButton6.Location = New System.Drawing.Point(117, 328)
        Me.SimpleButton6.LookAndFeel.SkinName = "Black"
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(91, 24)
        Me.SimpleButton6.TabIndex = 4
        Me.SimpleButton6.Text = "Back"
        '
        'btn_StartScan
        '
        Me.btn_StartScan.Location = New System.Drawing.Point(214, 328)
        Me.btn_StartScan.LookAndFeel.SkinName = "Black"
        Me.btn_StartScan.Name = "btn_StartScan"
        Me.btn_StartScan.Size = New System.Drawing.Size(91, 24)
        Me.btn_StartScan.TabIndex = 1
        Me.btn_StartScan.Text = "Next"
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Location = New System.Drawing.Point(383, 328)
        Me.SimpleButton8.LookAndFeel.SkinName = "Black"
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(91, 24)
        Me.SimpleButton8.TabIndex = 2
        Me.SimpleButton8.Text = "Close"
        '
        'LabelControl10
        '
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.LineColor = System.Drawing.Color.White
        Me.LabelControl10.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.LabelControl10.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LabelControl10.LineVisible = True
        Me.LabelControl10.Location = New System.Drawing.Point(14, 318)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(522, 24)
        Me.LabelControl10.TabIndex = 2
        Me.LabelControl10.Text = " "
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl4.ContentImage = CType(resources.GetObject("PanelControl4.ContentImage"), System.Drawing.Image)
        Me.PanelControl4.Location = New System.Drawing.Point(8, 16)
        Me.PanelControl4.LookAndFeel.SkinName = "Black"
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(143, 283)
        Me.PanelControl4.TabIndex = 1
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'DefaultLookAndFeel1
        '
        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = "Blue"
        '
        'Panel_Second
        '
        Me.Panel_Second.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel_Second.Controls.Add(Me.btn_register2)
        Me.Panel_Second.Controls.Add(Me.LabelControl3)
        Me.Panel_Second.Controls.Add(Me.LabelControl1)
        Me.Panel_Second.Controls.Add(Me.GroupControl1)
        Me.Panel_Second.Controls.Add(Me.PanelControl2)
        Me.Panel_Second.Controls.Add(Me.SimpleButton1)
        Me.Panel_Second.Controls.Add(Me.SimpleButton2)
        Me.Panel_Second.Controls.Add(Me.btn_ScantoFinish)
        Me.Panel_Second.Controls.Add(Me.SimpleButton4)
        Me.Panel_Second.Controls.Add(Me.LabelControl2)
        Me.Panel_Second.Controls.Add(Me.PanelControl5)
        Me.Panel_Second.Location = New System.Drawing.Point(30000, 0)
        Me.Panel_Second.LookAndFeel.SkinName = "iMaginary"
        Me.Panel_Second.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel_Second.Name = "Panel_Second"
        Me.Panel_Second.Size = New System.Drawing.Size(552, 363)
        Me.Panel_Second.TabIndex = 4
        '
        'btn_register2
        '
        Me.btn_register2.Image = My.Resources.Resources.res_16x16_register
        Me.btn_register2.Location = New System.Drawing.Point(8, 328)
        Me.btn_register2.LookAndFeel.SkinName = "Black"
        Me.btn_register2.Name = "btn_register2"
        Me.btn_register2.Size = New System.Drawing.Size(91, 24)
        Me.btn_register2.TabIndex = 26
        Me.btn_register2.Text = "Register"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.Location = New System.Drawing.Point(170, 32)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(355, 13)
        Me.LabelControl3.TabIndex = 22
        Me.LabelControl3.Text = "Press the Back button to stop the scan and return to the previous screen."
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseForeColor = True
        Me.LabelControl1.Location = New System.Drawing.Point(160, 13)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(225, 13)
        Me.LabelControl1.TabIndex = 21
        Me.LabelControl1.Text = "Please wait while the scan is completed."
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lbl_progress)
        Me.GroupControl1.Controls.Add(Me.LoadingGif)
        Me.GroupControl1.Controls.Add(Me.Progressbar_AnalyzeDrive)
        Me.GroupControl1.Controls.Add(Me.Progressbar_AnalyzeFS)
        Me.GroupControl1.Location = New System.Drawing.Point(163, 201)
        Me.GroupControl1.LookAndFeel.SkinName = "iMaginary"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(375, 98)
        Me.GroupControl1.TabIndex = 20
        Me.GroupControl1.Text = "Please Wait..."
        '
        'lbl_progress
        '
        Me.lbl_progress.Location = New System.Drawing.Point(59, 38)
        Me.lbl_progress.Name = "lbl_progress"
        Me.lbl_progress.Size = New System.Drawing.Size(0, 13)
        Me.lbl_progress.TabIndex = 80
        '
        'LoadingGif
        '
        Me.LoadingGif.Image = My.Resources.Resources.Loading_0
        Me.LoadingGif.Location = New System.Drawing.Point(-21, 0)
        Me.LoadingGif.Name = "LoadingGif"
        Me.LoadingGif.Size = New System.Drawing.Size(74, 69)
        Me.LoadingGif.TabIndex = 79
        Me.LoadingGif.TabStop = False
        '
        'Progressbar_AnalyzeDrive
        '
        Me.Progressbar_AnalyzeDrive.Location = New System.Drawing.Point(2, 75)
        Me.Progressbar_AnalyzeDrive.Name = "Progressbar_AnalyzeDrive"
        Me.Progressbar_AnalyzeDrive.Properties.ShowTitle = True
        Me.Progressbar_AnalyzeDrive.Size = New System.Drawing.Size(371, 23)
        Me.Progressbar_AnalyzeDrive.TabIndex = 23
        Me.Progressbar_AnalyzeDrive.Visible = False
        '
        'Progressbar_AnalyzeFS
        '
        Me.Progressbar_AnalyzeFS.EditValue = 0
        Me.Progressbar_AnalyzeFS.Location = New System.Drawing.Point(2, 75)
        Me.Progressbar_AnalyzeFS.Name = "Progressbar_AnalyzeFS"
        Me.Progressbar_AnalyzeFS.Properties.LookAndFeel.SkinName = "Black"
        Me.Progressbar_AnalyzeFS.Properties.MarqueeAnimationSpeed = 22
        Me.Progressbar_AnalyzeFS.Properties.ProgressAnimationMode = DevExpress.Utils.Drawing.ProgressAnimationMode.PingPong
        Me.Progressbar_AnalyzeFS.Properties.Stopped = True
        Me.Progressbar_AnalyzeFS.Size = New System.Drawing.Size(371, 23)
        Me.Progressbar_AnalyzeFS.TabIndex = 21
        Me.Progressbar_AnalyzeFS.Visible = False
        '
        'PanelControl2
        '
        Me.PanelControl2.Controls.Add(Me.RichlistView2)
        Me.PanelControl2.Location = New System.Drawing.Point(163, 56)
        Me.PanelControl2.LookAndFeel.SkinName = "Black"
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(375, 139)
        Me.PanelControl2.TabIndex = 18
        '
        'RichlistView2
        '
        ColumnFormatStyle2.BorderCornerRadius = 1
        ColumnBorderCornerShape7.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnBorderCornerShape7.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnBorderCornerShape7.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnBorderCornerShape7.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnFormatStyle2.BorderCornerShape = ColumnBorderCornerShape7
        HeaderBorderCornerShape7.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        HeaderBorderCornerShape7.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        HeaderBorderCornerShape7.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        HeaderBorderCornerShape7.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnFormatStyle2.HeaderBorderCornerShape = HeaderBorderCornerShape7
        Me.RichlistView2.ColumnFormatStyle = ColumnFormatStyle2
        ColumnHeader1.FooterText = "Footer 1"
        ColumnHeader1.HeaderText = "Drive Information"
        ColumnHeader1.Width = 186
        ColumnHeader25.FooterText = "Footer 2"
        ColumnHeader25.HeaderText = "Status"
        ColumnHeader25.Width = 158
        Me.RichlistView2.Columns.AddRange(New Object() {ColumnHeader1, ColumnHeader25})
        Me.RichlistView2.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.RichlistView2.ContentPanel.Location = New System.Drawing.Point(2, 2)
        Me.RichlistView2.ContentPanel.Name = ""
        Me.RichlistView2.ContentPanel.Size = New System.Drawing.Size(367, 131)
        Me.RichlistView2.ContentPanel.TabIndex = 3
        Me.RichlistView2.ContentPanel.TabStop = False
        Me.RichlistView2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichlistView2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichlistView2.Footer = False
        BorderCornerShape8.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape8.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape8.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape8.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ControlFormatStyle2.BorderCornerShape = BorderCornerShape8
        Me.RichlistView2.FormatStyle = ControlFormatStyle2
        GroupFormatStyle3.BorderCornerRadius = 1
        BorderCornerShape7.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape7.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape7.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape7.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        GroupFormatStyle3.BorderCornerShape = BorderCornerShape7
        Me.RichlistView2.GroupFormatStyle = GroupFormatStyle3
        Me.RichlistView2.Location = New System.Drawing.Point(2, 2)
        Me.RichlistView2.Name = "RichlistView2"
        Me.RichlistView2.ShowHorizontalScroll = False
        Me.RichlistView2.Size = New System.Drawing.Size(371, 135)
        Me.RichlistView2.TabIndex = 2
        Me.RichlistView2.Text = "ListView1"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(499, 328)
        Me.SimpleButton1.LookAndFeel.SkinName = "Black"
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(37, 24)
        Me.SimpleButton1.TabIndex = 3
        Me.SimpleButton1.Text = "Help"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(114, 328)
        Me.SimpleButton2.LookAndFeel.SkinName = "Black"
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(91, 24)
        Me.SimpleButton2.TabIndex = 4
        Me.SimpleButton2.Text = "Back"
        '
        'btn_ScantoFinish
        '
        Me.btn_ScantoFinish.Enabled = False
        Me.btn_ScantoFinish.Location = New System.Drawing.Point(211, 328)
        Me.btn_ScantoFinish.LookAndFeel.SkinName = "Black"
        Me.btn_ScantoFinish.Name = "btn_ScantoFinish"
        Me.btn_ScantoFinish.Size = New System.Drawing.Size(91, 24)
        Me.btn_ScantoFinish.TabIndex = 1
        Me.btn_ScantoFinish.Text = "Next"
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Location = New System.Drawing.Point(383, 328)
        Me.SimpleButton4.LookAndFeel.SkinName = "Black"
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(91, 24)
        Me.SimpleButton4.TabIndex = 2
        Me.SimpleButton4.Text = "Close"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.LineColor = System.Drawing.Color.White
        Me.LabelControl2.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.LabelControl2.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(14, 318)
        Me.LabelControl2.LookAndFeel.SkinName = "The Asphalt World"
        Me.LabelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(522, 24)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = " "
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.PanelControl5.ContentImage = CType(resources.GetObject("PanelControl5.ContentImage"), System.Drawing.Image)
        Me.PanelControl5.Location = New System.Drawing.Point(8, 16)
        Me.PanelControl5.LookAndFeel.SkinName = "Black"
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(143, 283)
        Me.PanelControl5.TabIndex = 1
        '
        'Panel_Last
        '
        Me.Panel_Last.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel_Last.Controls.Add(Me.btn_register3)
        Me.Panel_Last.Controls.Add(Me.defrag_progress)
        Me.Panel_Last.Controls.Add(Me.LinkLabel1)
        Me.Panel_Last.Controls.Add(Me.LinkLabel3)
        Me.Panel_Last.Controls.Add(Me.RichListView3)
        Me.Panel_Last.Controls.Add(Me.LabelControl31)
        Me.Panel_Last.Controls.Add(Me.LabelControl16)
        Me.Panel_Last.Controls.Add(Me.LabelControl5)
        Me.Panel_Last.Controls.Add(Me.SimpleButton9)
        Me.Panel_Last.Controls.Add(Me.SimpleButton10)
        Me.Panel_Last.Controls.Add(Me.btn_finish)
        Me.Panel_Last.Controls.Add(Me.SimpleButton12)
        Me.Panel_Last.Controls.Add(Me.LabelControl4)
        Me.Panel_Last.Location = New System.Drawing.Point(30000, 0)
        Me.Panel_Last.LookAndFeel.SkinName = "iMaginary"
        Me.Panel_Last.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel_Last.Name = "Panel_Last"
        Me.Panel_Last.Size = New System.Drawing.Size(552, 363)
        Me.Panel_Last.TabIndex = 5
        '
        'btn_register3
        '
        Me.btn_register3.Image = My.Resources.Resources.res_16x16_register
        Me.btn_register3.Location = New System.Drawing.Point(14, 331)
        Me.btn_register3.LookAndFeel.SkinName = "Black"
        Me.btn_register3.Name = "btn_register3"
        Me.btn_register3.Size = New System.Drawing.Size(91, 24)
        Me.btn_register3.TabIndex = 34
        Me.btn_register3.Text = "Register"
        '
        'defrag_progress
        '
        Me.defrag_progress.Location = New System.Drawing.Point(211, 276)
        Me.defrag_progress.Name = "defrag_progress"
        Me.defrag_progress.Properties.ShowTitle = True
        Me.defrag_progress.Size = New System.Drawing.Size(329, 20)
        Me.defrag_progress.TabIndex = 33
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.Location = New System.Drawing.Point(220, 45)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(272, 13)
        Me.LinkLabel1.TabIndex = 32
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Why do some files return every time I scan my system?"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.LinkLabel3.LinkColor = System.Drawing.Color.Green
        Me.LinkLabel3.Location = New System.Drawing.Point(15, 279)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(134, 13)
        Me.LinkLabel3.TabIndex = 31
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Click to see more details..."
        '
        'RichListView3
        '
        Me.RichListView3.CheckBoxes = True
        ColumnFormatStyle3.BorderCornerRadius = 1
        ColumnBorderCornerShape5.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnBorderCornerShape5.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnBorderCornerShape5.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnBorderCornerShape5.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnFormatStyle3.BorderCornerShape = ColumnBorderCornerShape5
        HeaderBorderCornerShape5.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        HeaderBorderCornerShape5.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        HeaderBorderCornerShape5.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        HeaderBorderCornerShape5.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ColumnFormatStyle3.HeaderBorderCornerShape = HeaderBorderCornerShape5
        Me.RichListView3.ColumnFormatStyle = ColumnFormatStyle3
        ColumnHeader3.FooterText = "Footer 1"
        ColumnFormatStyle4.FooterFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ColumnFormatStyle4.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ColumnHeader3.FormatStyle = ColumnFormatStyle4
        ColumnHeader3.HeaderText = "Category"
        ColumnHeader3.Width = 203
        ColumnHeader4.FooterText = "Footer 2"
        ColumnFormatStyle5.FooterFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ColumnFormatStyle5.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ColumnHeader4.FormatStyle = ColumnFormatStyle5
        ColumnHeader4.HeaderText = "Details"
        ColumnHeader4.Width = 297
        ColumnHeader5.ContentControlVisibility = LidorSystems.IntegralUI.Lists.ContentControlVisibility.Always
        ColumnHeader5.ContentType = LidorSystems.IntegralUI.Lists.ColumnContentType.ProgressBar
        ColumnHeader5.FooterText = "Footer 3"
        ColumnFormatStyle6.FooterFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ColumnFormatStyle6.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        ColumnHeader5.FormatStyle = ColumnFormatStyle6
        ColumnHeader5.HeaderText = "Progress"
        ColumnHeader5.Visible = False
        ColumnHeader5.Width = 297
        Me.RichListView3.Columns.AddRange(New Object() {ColumnHeader3, ColumnHeader4, ColumnHeader5})
        Me.RichListView3.ContentPanel.BackColor = System.Drawing.Color.Transparent
        Me.RichListView3.ContentPanel.Location = New System.Drawing.Point(2, 2)
        Me.RichListView3.ContentPanel.Name = ""
        Me.RichListView3.ContentPanel.Size = New System.Drawing.Size(518, 195)
        Me.RichListView3.ContentPanel.TabIndex = 3
        Me.RichListView3.ContentPanel.TabStop = False
        Me.RichListView3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichListView3.Footer = False
        BorderCornerShape10.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape10.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape10.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape10.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        ControlFormatStyle3.BorderCornerShape = BorderCornerShape10
        Me.RichListView3.FormatStyle = ControlFormatStyle3
        GroupFormatStyle5.BorderCornerRadius = 1
        BorderCornerShape9.BottomLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape9.BottomRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape9.TopLeft = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        BorderCornerShape9.TopRight = LidorSystems.IntegralUI.Style.CornerShape.Rounded
        GroupFormatStyle5.BorderCornerShape = BorderCornerShape9
        Me.RichListView3.GroupFormatStyle = GroupFormatStyle5
        ListViewGroup1.FormatStyle = GroupFormatStyle2
        ListViewGroup1.HeaderText = "Unnecessary Files"
        ListViewGroup1.HoverStyle = GroupHoverStyle5
        ListViewGroup1.Name = "group1"
        ListViewGroup1.NormalStyle = GroupNormalStyle5
        ListViewGroup1.Tag = 0
        ListViewGroup2.FormatStyle = GroupFormatStyle4
        ListViewGroup2.HeaderText = "Disk Fragmentation"
        ListViewGroup2.HoverStyle = GroupHoverStyle6
        ListViewGroup2.Name = "group2"
        ListViewGroup2.NormalStyle = GroupNormalStyle6
        ListViewGroup2.Tag = 1
        Me.RichListView3.Groups.AddRange(New Object() {ListViewGroup1, ListViewGroup2})
        Me.RichListView3.GroupSpacing = 9
        Me.RichListView3.Location = New System.Drawing.Point(18, 71)
        Me.RichListView3.Name = "RichListView3"
        Me.RichListView3.ShowGroups = True
        Me.RichListView3.ShowHorizontalScroll = False
        Me.RichListView3.Size = New System.Drawing.Size(522, 199)
        Me.RichListView3.TabIndex = 2
        Me.RichListView3.Text = "ListView1"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.Appearance.Options.UseForeColor = True
        Me.LabelControl31.Location = New System.Drawing.Point(107, 303)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(431, 13)
        Me.LabelControl31.TabIndex = 28
        Me.LabelControl31.Text = "When you are ready to finalize the cleanup operations, click the Finish button at" & _
            " the bottom."
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseForeColor = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl16.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl16.Location = New System.Drawing.Point(18, 32)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(522, 33)
        Me.LabelControl16.TabIndex = 26
        Me.LabelControl16.Text = "A summary of problems that were discovered are displayed below.  Place a check ne" & _
            "xt to the items you wish to be fixed and click Finish at the bottom."
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl5.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseForeColor = True
        Me.LabelControl5.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(231, 14)
        Me.LabelControl5.TabIndex = 23
        Me.LabelControl5.Text = "The Scan has Completed Successfully."
        '
        'SimpleButton9
        '
        Me.SimpleButton9.Location = New System.Drawing.Point(499, 331)
        Me.SimpleButton9.LookAndFeel.SkinName = "Black"
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(37, 24)
        Me.SimpleButton9.TabIndex = 3
        Me.SimpleButton9.Text = "Help"
        '
        'SimpleButton10
        '
        Me.SimpleButton10.Location = New System.Drawing.Point(123, 331)
        Me.SimpleButton10.LookAndFeel.SkinName = "Black"
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.SimpleButton10.Size = New System.Drawing.Size(91, 24)
        Me.SimpleButton10.TabIndex = 4
        Me.SimpleButton10.Text = "Back"
        '
        'btn_finish
        '
        Me.btn_finish.Enabled = False
        Me.btn_finish.Image = My.Resources.Resources.res_16x16_exists
        Me.btn_finish.Location = New System.Drawing.Point(220, 331)
        Me.btn_finish.LookAndFeel.SkinName = "Black"
        Me.btn_finish.Name = "btn_finish"
        Me.btn_finish.Size = New System.Drawing.Size(89, 24)
        Me.btn_finish.TabIndex = 1
        Me.btn_finish.Text = "Finish"
        '
        'SimpleButton12
        '
        Me.SimpleButton12.Location = New System.Drawing.Point(383, 331)
        Me.SimpleButton12.LookAndFeel.SkinName = "Black"
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton12.Size = New System.Drawing.Size(91, 24)
        Me.SimpleButton12.TabIndex = 2
        Me.SimpleButton12.Text = "Close"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.LineColor = System.Drawing.Color.White
        Me.LabelControl4.LineLocation = DevExpress.XtraEditors.LineLocation.Top
        Me.LabelControl4.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(14, 318)
        Me.LabelControl4.LookAndFeel.SkinName = "The Asphalt World"
        Me.LabelControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(522, 24)
        Me.LabelControl4.TabIndex = 2
        Me.LabelControl4.Text = " "
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItem1, Me.BarCheckItem1})
        Me.BarManager1.MaxItemId = 2
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.AutoSize = DevExpress.XtraBars.BarStaticItemSize.Spring
        Me.BarStaticItem1.Border = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BarStaticItem1.Caption = "Ready."
        Me.BarStaticItem1.Id = 0
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        Me.BarStaticItem1.Width = 32
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = "Exit Upon Completion"
        Me.BarCheckItem1.Id = 1
        Me.BarCheckItem1.Name = "BarCheckItem1"
        '
        'Gif_LoadTimer
        '
        Me.Gif_LoadTimer.Interval = 75
        '
        'diskcleanup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(550, 387)
        Me.Controls.Add(Me.Panel_Last)
        Me.Controls.Add(Me.Panel_Second)
        Me.Controls.Add(Me.Panel_First)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "diskcleanup"
        Me.Text = "Disk Defragmentation and Drive Maintenance   -   XP Repair Pro"
        CType(Me.Panel_First, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_First.ResumeLayout(False)
        Me.Panel_First.PerformLayout()
        CType(Me.CheckEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.RichListView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel_Second, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Second.ResumeLayout(False)
        Me.Panel_Second.PerformLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.LoadingGif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Progressbar_AnalyzeDrive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Progressbar_AnalyzeFS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.RichlistView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel_Last, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Last.ResumeLayout(False)
        Me.Panel_Last.PerformLayout()
        CType(Me.defrag_progress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RichListView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
