<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_register
    Inherits DevExpress.XtraEditors.XtraForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_register))
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.label_thanks = New DevExpress.XtraEditors.LabelControl
        Me.label_regstatus = New DevExpress.XtraEditors.LabelControl
        Me.text_regkey = New DevExpress.XtraEditors.TextEdit
        Me.label_recoverreg = New System.Windows.Forms.LinkLabel
        Me.btn_activate = New DevExpress.XtraEditors.SimpleButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.text_regemail = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.label_clicktobuy = New System.Windows.Forms.LinkLabel
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.btn_close = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.label_registertitle = New DevExpress.XtraEditors.LabelControl
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.text_regkey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.text_regemail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.ContentImage = My.Resources.Resources._7_fix_register
        Me.PanelControl1.ContentImageAlignement = System.Drawing.ContentAlignment.TopLeft
        Me.PanelControl1.Controls.Add(Me.label_thanks)
        Me.PanelControl1.Controls.Add(Me.label_regstatus)
        Me.PanelControl1.Controls.Add(Me.text_regkey)
        Me.PanelControl1.Controls.Add(Me.label_recoverreg)
        Me.PanelControl1.Controls.Add(Me.btn_activate)
        Me.PanelControl1.Controls.Add(Me.PictureBox2)
        Me.PanelControl1.Controls.Add(Me.PictureBox1)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.text_regemail)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.LabelControl3)
        Me.PanelControl1.Controls.Add(Me.LabelControl2)
        Me.PanelControl1.Controls.Add(Me.PictureBox5)
        Me.PanelControl1.Controls.Add(Me.label_clicktobuy)
        Me.PanelControl1.Controls.Add(Me.LabelControl8)
        Me.PanelControl1.Controls.Add(Me.PictureBox3)
        Me.PanelControl1.Controls.Add(Me.btn_close)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.label_registertitle)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(593, 430)
        Me.PanelControl1.TabIndex = 0
        '
        'label_thanks
        '
        Me.label_thanks.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.label_thanks.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_thanks.Appearance.ForeColor = System.Drawing.Color.Green
        Me.label_thanks.Appearance.Options.UseBackColor = True
        Me.label_thanks.Appearance.Options.UseFont = True
        Me.label_thanks.Appearance.Options.UseForeColor = True
        Me.label_thanks.Location = New System.Drawing.Point(198, 215)
        Me.label_thanks.Name = "label_thanks"
        Me.label_thanks.Size = New System.Drawing.Size(260, 19)
        Me.label_thanks.TabIndex = 69
        Me.label_thanks.Text = "Thank you for registering your copy."
        Me.label_thanks.Visible = False
        '
        'label_regstatus
        '
        Me.label_regstatus.Appearance.ForeColor = System.Drawing.Color.Brown
        Me.label_regstatus.Appearance.Options.UseForeColor = True
        Me.label_regstatus.Location = New System.Drawing.Point(179, 390)
        Me.label_regstatus.Name = "label_regstatus"
        Me.label_regstatus.Size = New System.Drawing.Size(176, 13)
        Me.label_regstatus.TabIndex = 68
        Me.label_regstatus.Text = "This copy is not currently registered."
        '
        'text_regkey
        '
        Me.text_regkey.Location = New System.Drawing.Point(179, 364)
        Me.text_regkey.Name = "text_regkey"
        Me.text_regkey.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.text_regkey.Size = New System.Drawing.Size(283, 20)
        Me.text_regkey.TabIndex = 67
        '
        'label_recoverreg
        '
        Me.label_recoverreg.AutoSize = True
        Me.label_recoverreg.BackColor = System.Drawing.Color.Transparent
        Me.label_recoverreg.Enabled = False
        Me.label_recoverreg.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.label_recoverreg.LinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.label_recoverreg.Location = New System.Drawing.Point(468, 367)
        Me.label_recoverreg.Name = "label_recoverreg"
        Me.label_recoverreg.Size = New System.Drawing.Size(47, 13)
        Me.label_recoverreg.TabIndex = 66
        Me.label_recoverreg.TabStop = True
        Me.label_recoverreg.Text = "Recover"
        '
        'btn_activate
        '
        Me.btn_activate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_activate.Appearance.Options.UseFont = True
        Me.btn_activate.Location = New System.Drawing.Point(382, 392)
        Me.btn_activate.LookAndFeel.SkinName = "Black"
        Me.btn_activate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn_activate.Name = "btn_activate"
        Me.btn_activate.Size = New System.Drawing.Size(80, 30)
        Me.btn_activate.TabIndex = 65
        Me.btn_activate.Text = "Activate"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(21, 262)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(474, 10)
        Me.PictureBox2.TabIndex = 64
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 341)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(37, 39)
        Me.PictureBox1.TabIndex = 63
        Me.PictureBox1.TabStop = False
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(55, 369)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl5.TabIndex = 62
        Me.LabelControl5.Text = "Enter Registration Key:"
        '
        'text_regemail
        '
        Me.text_regemail.Location = New System.Drawing.Point(179, 334)
        Me.text_regemail.Name = "text_regemail"
        Me.text_regemail.Size = New System.Drawing.Size(283, 20)
        Me.text_regemail.TabIndex = 61
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(55, 337)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(118, 13)
        Me.LabelControl4.TabIndex = 60
        Me.LabelControl4.Text = "Enter Registration Email:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(53, 306)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(268, 13)
        Me.LabelControl3.TabIndex = 59
        Me.LabelControl3.Text = "Enter your registration details below and click ""Activate"""
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Location = New System.Drawing.Point(36, 284)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(175, 16)
        Me.LabelControl2.TabIndex = 58
        Me.LabelControl2.Text = "Already a registered user?"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(153, 206)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(37, 39)
        Me.PictureBox5.TabIndex = 57
        Me.PictureBox5.TabStop = False
        '
        'label_clicktobuy
        '
        Me.label_clicktobuy.AutoSize = True
        Me.label_clicktobuy.BackColor = System.Drawing.Color.Transparent
        Me.label_clicktobuy.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_clicktobuy.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.label_clicktobuy.Location = New System.Drawing.Point(196, 215)
        Me.label_clicktobuy.Name = "label_clicktobuy"
        Me.label_clicktobuy.Size = New System.Drawing.Size(259, 18)
        Me.label_clicktobuy.TabIndex = 56
        Me.label_clicktobuy.TabStop = True
        Me.label_clicktobuy.Text = "Click Here to Register Today and Save"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(53, 164)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(372, 29)
        Me.LabelControl8.TabIndex = 53
        Me.LabelControl8.Text = "Register today and receive 30% off your purchase by entering Coupon Code:   91820C" & _
            "C"
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(21, 129)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(474, 10)
        Me.PictureBox3.TabIndex = 50
        Me.PictureBox3.TabStop = False
        '
        'btn_close
        '
        Me.btn_close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_close.Location = New System.Drawing.Point(512, 392)
        Me.btn_close.LookAndFeel.SkinName = "Black"
        Me.btn_close.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btn_close.Name = "btn_close"
        Me.btn_close.Size = New System.Drawing.Size(69, 30)
        Me.btn_close.TabIndex = 47
        Me.btn_close.Text = "Close"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(36, 142)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(182, 16)
        Me.LabelControl6.TabIndex = 44
        Me.LabelControl6.Text = "Need to register your copy?"
        '
        'label_registertitle
        '
        Me.label_registertitle.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label_registertitle.Appearance.Options.UseFont = True
        Me.label_registertitle.Location = New System.Drawing.Point(21, 100)
        Me.label_registertitle.Name = "label_registertitle"
        Me.label_registertitle.Size = New System.Drawing.Size(393, 18)
        Me.label_registertitle.TabIndex = 0
        Me.label_registertitle.Text = "Register your copy today and enjoy a better PC experience."
        '
        'frm_register
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btn_close
        Me.ClientSize = New System.Drawing.Size(593, 430)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_register"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Registration"
        Me.TopMost = True
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.text_regkey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.text_regemail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btn_close As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents label_clicktobuy As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents text_regkey As DevExpress.XtraEditors.TextEdit
    Friend WithEvents label_recoverreg As System.Windows.Forms.LinkLabel
    Friend WithEvents btn_activate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents text_regemail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents label_registertitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents label_regstatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents label_thanks As DevExpress.XtraEditors.LabelControl
End Class
