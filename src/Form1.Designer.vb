<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkeng = New System.Windows.Forms.CheckBox()
        Me.cmdberäknalådsidor = New System.Windows.Forms.Button()
        Me.cmdöversätt = New System.Windows.Forms.Button()
        Me.piceng = New System.Windows.Forms.PictureBox()
        Me.picswe = New System.Windows.Forms.PictureBox()
        Me.txtantalsd = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbltotalsd = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtsd = New System.Windows.Forms.TextBox()
        Me.cmdberäkna = New System.Windows.Forms.Button()
        Me.txtfs = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkliksidig = New System.Windows.Forms.CheckBox()
        Me.txtbredd = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblstigning = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtarea2 = New System.Windows.Forms.TextBox()
        Me.txtarea1 = New System.Windows.Forms.TextBox()
        Me.txtlängd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblelementplacering = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lbllådvolym = New System.Windows.Forms.Label()
        Me.lblhöjd = New System.Windows.Forms.Label()
        Me.lblbredd = New System.Windows.Forms.Label()
        Me.lbldjup3 = New System.Windows.Forms.Label()
        Me.lbldjup2 = New System.Windows.Forms.Label()
        Me.lbldjup1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbldrawwidth = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.toolstrip_lang = New System.Windows.Forms.ToolStripDropDownButton()
        Me.SvenskaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EngelskaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnlådsidorTL = New System.Windows.Forms.Button()
        Me.lblerr = New System.Windows.Forms.Label()
        Me.boxlådsidor = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblerr2 = New System.Windows.Forms.Label()
        Me.cmdstänglådsidor = New System.Windows.Forms.Button()
        Me.txtmaterialtjocklek = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtlådsidor = New System.Windows.Forms.TextBox()
        Me.cmdavsluta = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.cmdhelp = New System.Windows.Forms.Button()
        Me.grouphelp = New System.Windows.Forms.GroupBox()
        Me.cmdhelpclose = New System.Windows.Forms.Button()
        Me.txthelp = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.piceng, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picswe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtantalsd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.boxlådsidor.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grouphelp.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkeng)
        Me.GroupBox1.Controls.Add(Me.cmdberäknalådsidor)
        Me.GroupBox1.Controls.Add(Me.cmdöversätt)
        Me.GroupBox1.Controls.Add(Me.piceng)
        Me.GroupBox1.Controls.Add(Me.picswe)
        Me.GroupBox1.Controls.Add(Me.txtantalsd)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lbltotalsd)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtsd)
        Me.GroupBox1.Controls.Add(Me.cmdberäkna)
        Me.GroupBox1.Controls.Add(Me.txtfs)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(290, 146)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Elementparametrar"
        '
        'chkeng
        '
        Me.chkeng.AutoSize = True
        Me.chkeng.Location = New System.Drawing.Point(7, 128)
        Me.chkeng.Name = "chkeng"
        Me.chkeng.Size = New System.Drawing.Size(72, 19)
        Me.chkeng.TabIndex = 17
        Me.chkeng.Text = "engelska"
        Me.chkeng.UseVisualStyleBackColor = True
        '
        'cmdberäknalådsidor
        '
        Me.cmdberäknalådsidor.Location = New System.Drawing.Point(144, 115)
        Me.cmdberäknalådsidor.Name = "cmdberäknalådsidor"
        Me.cmdberäknalådsidor.Size = New System.Drawing.Size(109, 23)
        Me.cmdberäknalådsidor.TabIndex = 16
        Me.cmdberäknalådsidor.Text = "räkna lådsidor"
        Me.cmdberäknalådsidor.UseVisualStyleBackColor = True
        '
        'cmdöversätt
        '
        Me.cmdöversätt.Location = New System.Drawing.Point(101, 85)
        Me.cmdöversätt.Name = "cmdöversätt"
        Me.cmdöversätt.Size = New System.Drawing.Size(75, 23)
        Me.cmdöversätt.TabIndex = 13
        Me.cmdöversätt.Text = "översätt"
        Me.cmdöversätt.UseVisualStyleBackColor = True
        '
        'piceng
        '
        Me.piceng.Image = CType(resources.GetObject("piceng.Image"), System.Drawing.Image)
        Me.piceng.Location = New System.Drawing.Point(61, 88)
        Me.piceng.Name = "piceng"
        Me.piceng.Size = New System.Drawing.Size(29, 38)
        Me.piceng.TabIndex = 12
        Me.piceng.TabStop = False
        Me.piceng.Visible = False
        '
        'picswe
        '
        Me.picswe.Image = CType(resources.GetObject("picswe.Image"), System.Drawing.Image)
        Me.picswe.Location = New System.Drawing.Point(16, 89)
        Me.picswe.Name = "picswe"
        Me.picswe.Size = New System.Drawing.Size(35, 37)
        Me.picswe.TabIndex = 11
        Me.picswe.TabStop = False
        Me.picswe.Visible = False
        '
        'txtantalsd
        '
        Me.txtantalsd.Location = New System.Drawing.Point(163, 26)
        Me.txtantalsd.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.txtantalsd.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtantalsd.Name = "txtantalsd"
        Me.txtantalsd.Size = New System.Drawing.Size(53, 23)
        Me.txtantalsd.TabIndex = 10
        Me.txtantalsd.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(222, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 15)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "="
        '
        'lbltotalsd
        '
        Me.lbltotalsd.AutoSize = True
        Me.lbltotalsd.Location = New System.Drawing.Point(243, 28)
        Me.lbltotalsd.Name = "lbltotalsd"
        Me.lbltotalsd.Size = New System.Drawing.Size(25, 15)
        Me.lbltotalsd.TabIndex = 8
        Me.lbltotalsd.Text = "210"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(144, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 15)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "x"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 15)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "SD (cm2)"
        '
        'txtsd
        '
        Me.txtsd.Location = New System.Drawing.Point(80, 25)
        Me.txtsd.Name = "txtsd"
        Me.txtsd.Size = New System.Drawing.Size(60, 23)
        Me.txtsd.TabIndex = 4
        Me.txtsd.Text = "210"
        '
        'cmdberäkna
        '
        Me.cmdberäkna.Location = New System.Drawing.Point(209, 89)
        Me.cmdberäkna.Name = "cmdberäkna"
        Me.cmdberäkna.Size = New System.Drawing.Size(75, 23)
        Me.cmdberäkna.TabIndex = 15
        Me.cmdberäkna.Text = "beräkna"
        Me.cmdberäkna.UseVisualStyleBackColor = True
        '
        'txtfs
        '
        Me.txtfs.Location = New System.Drawing.Point(80, 51)
        Me.txtfs.Name = "txtfs"
        Me.txtfs.Size = New System.Drawing.Size(60, 23)
        Me.txtfs.TabIndex = 1
        Me.txtfs.Text = "30"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fs (Hz)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkliksidig)
        Me.GroupBox2.Controls.Add(Me.txtbredd)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lblstigning)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtarea2)
        Me.GroupBox2.Controls.Add(Me.txtarea1)
        Me.GroupBox2.Controls.Add(Me.txtlängd)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(339, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(309, 146)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Lådparametrar"
        '
        'chkliksidig
        '
        Me.chkliksidig.AutoSize = True
        Me.chkliksidig.Location = New System.Drawing.Point(6, 115)
        Me.chkliksidig.Name = "chkliksidig"
        Me.chkliksidig.Size = New System.Drawing.Size(200, 19)
        Me.chkliksidig.TabIndex = 14
        Me.chkliksidig.Text = "Liksidig (samma bredd och djup)"
        Me.chkliksidig.UseVisualStyleBackColor = True
        '
        'txtbredd
        '
        Me.txtbredd.Location = New System.Drawing.Point(152, 85)
        Me.txtbredd.Name = "txtbredd"
        Me.txtbredd.Size = New System.Drawing.Size(100, 23)
        Me.txtbredd.TabIndex = 13
        Me.txtbredd.Text = "25"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 15)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Linjens bredd (cm)"
        '
        'lblstigning
        '
        Me.lblstigning.AutoSize = True
        Me.lblstigning.Location = New System.Drawing.Point(266, 58)
        Me.lblstigning.Name = "lblstigning"
        Me.lblstigning.Size = New System.Drawing.Size(30, 15)
        Me.lblstigning.TabIndex = 9
        Me.lblstigning.Text = "(1:2)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(196, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(10, 15)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = ":"
        '
        'txtarea2
        '
        Me.txtarea2.Location = New System.Drawing.Point(215, 53)
        Me.txtarea2.Name = "txtarea2"
        Me.txtarea2.Size = New System.Drawing.Size(37, 23)
        Me.txtarea2.TabIndex = 7
        Me.txtarea2.Text = "2"
        '
        'txtarea1
        '
        Me.txtarea1.Location = New System.Drawing.Point(153, 53)
        Me.txtarea1.Name = "txtarea1"
        Me.txtarea1.Size = New System.Drawing.Size(37, 23)
        Me.txtarea1.TabIndex = 6
        Me.txtarea1.Text = "1"
        '
        'txtlängd
        '
        Me.txtlängd.Location = New System.Drawing.Point(153, 22)
        Me.txtlängd.Name = "txtlängd"
        Me.txtlängd.Size = New System.Drawing.Size(100, 23)
        Me.txtlängd.TabIndex = 5
        Me.txtlängd.Text = "228"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(135, 15)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Avsmalningsförhållande"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(105, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Linjens längd (cm)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.lblelementplacering)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.lbllådvolym)
        Me.GroupBox3.Controls.Add(Me.lblhöjd)
        Me.GroupBox3.Controls.Add(Me.lblbredd)
        Me.GroupBox3.Controls.Add(Me.lbldjup3)
        Me.GroupBox3.Controls.Add(Me.lbldjup2)
        Me.GroupBox3.Controls.Add(Me.lbldjup1)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Location = New System.Drawing.Point(199, 217)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(281, 223)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Lådmått (cm)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(185, 181)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 15)
        Me.Label18.TabIndex = 27
        Me.Label18.Text = "cm från topp"
        '
        'lblelementplacering
        '
        Me.lblelementplacering.AutoSize = True
        Me.lblelementplacering.Location = New System.Drawing.Point(141, 181)
        Me.lblelementplacering.Name = "lblelementplacering"
        Me.lblelementplacering.Size = New System.Drawing.Size(17, 15)
        Me.lblelementplacering.TabIndex = 26
        Me.lblelementplacering.Text = "--"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 181)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(99, 15)
        Me.Label17.TabIndex = 25
        Me.Label17.Text = "Elementplacering"
        '
        'lbllådvolym
        '
        Me.lbllådvolym.AutoSize = True
        Me.lbllådvolym.Location = New System.Drawing.Point(142, 156)
        Me.lbllådvolym.Name = "lbllådvolym"
        Me.lbllådvolym.Size = New System.Drawing.Size(17, 15)
        Me.lbllådvolym.TabIndex = 24
        Me.lbllådvolym.Text = "--"
        '
        'lblhöjd
        '
        Me.lblhöjd.AutoSize = True
        Me.lblhöjd.Location = New System.Drawing.Point(143, 130)
        Me.lblhöjd.Name = "lblhöjd"
        Me.lblhöjd.Size = New System.Drawing.Size(17, 15)
        Me.lblhöjd.TabIndex = 23
        Me.lblhöjd.Text = "--"
        '
        'lblbredd
        '
        Me.lblbredd.AutoSize = True
        Me.lblbredd.Location = New System.Drawing.Point(143, 105)
        Me.lblbredd.Name = "lblbredd"
        Me.lblbredd.Size = New System.Drawing.Size(17, 15)
        Me.lblbredd.TabIndex = 22
        Me.lblbredd.Text = "--"
        '
        'lbldjup3
        '
        Me.lbldjup3.AutoSize = True
        Me.lbldjup3.Location = New System.Drawing.Point(143, 80)
        Me.lbldjup3.Name = "lbldjup3"
        Me.lbldjup3.Size = New System.Drawing.Size(17, 15)
        Me.lbldjup3.TabIndex = 21
        Me.lbldjup3.Text = "--"
        '
        'lbldjup2
        '
        Me.lbldjup2.AutoSize = True
        Me.lbldjup2.Location = New System.Drawing.Point(143, 55)
        Me.lbldjup2.Name = "lbldjup2"
        Me.lbldjup2.Size = New System.Drawing.Size(17, 15)
        Me.lbldjup2.TabIndex = 20
        Me.lbldjup2.Text = "--"
        '
        'lbldjup1
        '
        Me.lbldjup1.AutoSize = True
        Me.lbldjup1.Location = New System.Drawing.Point(143, 33)
        Me.lbldjup1.Name = "lbldjup1"
        Me.lbldjup1.Size = New System.Drawing.Size(17, 15)
        Me.lbldjup1.TabIndex = 19
        Me.lbldjup1.Text = "--"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 154)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 15)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Lådans volym (liter)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(53, 15)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Inv. höjd"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 105)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 15)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Inv. bredd"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 15)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Inv. djup 3"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 15)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Inv. djup 2"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 31)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 15)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Inv. djup 1"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(16, 168)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 15)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Transmissionslinje"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(504, 168)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 15)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Kvartvågspipa"
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Controls.Add(Me.lbldrawwidth)
        Me.Panel1.Location = New System.Drawing.Point(13, 189)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(146, 310)
        Me.Panel1.TabIndex = 20
        '
        'lbldrawwidth
        '
        Me.lbldrawwidth.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbldrawwidth.Location = New System.Drawing.Point(7, 254)
        Me.lbldrawwidth.Name = "lbldrawwidth"
        Me.lbldrawwidth.Size = New System.Drawing.Size(118, 23)
        Me.lbldrawwidth.TabIndex = 0
        Me.lbldrawwidth.Text = "lbldrawwidth"
        Me.lbldrawwidth.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Location = New System.Drawing.Point(504, 192)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(146, 310)
        Me.Panel2.TabIndex = 21
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolstrip_lang, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 537)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1173, 22)
        Me.StatusStrip1.TabIndex = 22
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'toolstrip_lang
        '
        Me.toolstrip_lang.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolstrip_lang.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SvenskaToolStripMenuItem, Me.EngelskaToolStripMenuItem})
        Me.toolstrip_lang.Image = CType(resources.GetObject("toolstrip_lang.Image"), System.Drawing.Image)
        Me.toolstrip_lang.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolstrip_lang.Name = "toolstrip_lang"
        Me.toolstrip_lang.Size = New System.Drawing.Size(29, 20)
        '
        'SvenskaToolStripMenuItem
        '
        Me.SvenskaToolStripMenuItem.Name = "SvenskaToolStripMenuItem"
        Me.SvenskaToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.SvenskaToolStripMenuItem.Text = "Svenska"
        '
        'EngelskaToolStripMenuItem
        '
        Me.EngelskaToolStripMenuItem.Name = "EngelskaToolStripMenuItem"
        Me.EngelskaToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.EngelskaToolStripMenuItem.Text = "Engelska"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel1.Text = "TL/KV v1.0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(129, 17)
        Me.ToolStripStatusLabel2.Text = "(Brilanex Belrinia, 2025)"
        '
        'btnlådsidorTL
        '
        Me.btnlådsidorTL.Location = New System.Drawing.Point(175, 456)
        Me.btnlådsidorTL.Name = "btnlådsidorTL"
        Me.btnlådsidorTL.Size = New System.Drawing.Size(135, 42)
        Me.btnlådsidorTL.TabIndex = 23
        Me.btnlådsidorTL.Text = "Lådsidor..."
        Me.btnlådsidorTL.UseVisualStyleBackColor = True
        '
        'lblerr
        '
        Me.lblerr.ForeColor = System.Drawing.Color.Red
        Me.lblerr.Location = New System.Drawing.Point(199, 168)
        Me.lblerr.Name = "lblerr"
        Me.lblerr.Size = New System.Drawing.Size(261, 36)
        Me.lblerr.TabIndex = 25
        Me.lblerr.Text = "lblerr"
        '
        'boxlådsidor
        '
        Me.boxlådsidor.Controls.Add(Me.PictureBox1)
        Me.boxlådsidor.Controls.Add(Me.lblerr2)
        Me.boxlådsidor.Controls.Add(Me.cmdstänglådsidor)
        Me.boxlådsidor.Controls.Add(Me.txtmaterialtjocklek)
        Me.boxlådsidor.Controls.Add(Me.Label19)
        Me.boxlådsidor.Controls.Add(Me.txtlådsidor)
        Me.boxlådsidor.Location = New System.Drawing.Point(504, 12)
        Me.boxlådsidor.Name = "boxlådsidor"
        Me.boxlådsidor.Size = New System.Drawing.Size(638, 511)
        Me.boxlådsidor.TabIndex = 26
        Me.boxlådsidor.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(455, 59)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(177, 266)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'lblerr2
        '
        Me.lblerr2.AutoSize = True
        Me.lblerr2.ForeColor = System.Drawing.Color.Red
        Me.lblerr2.Location = New System.Drawing.Point(218, 32)
        Me.lblerr2.Name = "lblerr2"
        Me.lblerr2.Size = New System.Drawing.Size(47, 15)
        Me.lblerr2.TabIndex = 4
        Me.lblerr2.Text = "Label20"
        '
        'cmdstänglådsidor
        '
        Me.cmdstänglådsidor.Location = New System.Drawing.Point(492, 447)
        Me.cmdstänglådsidor.Name = "cmdstänglådsidor"
        Me.cmdstänglådsidor.Size = New System.Drawing.Size(124, 36)
        Me.cmdstänglådsidor.TabIndex = 3
        Me.cmdstänglådsidor.Text = "Stäng"
        Me.cmdstänglådsidor.UseVisualStyleBackColor = True
        '
        'txtmaterialtjocklek
        '
        Me.txtmaterialtjocklek.Location = New System.Drawing.Point(162, 28)
        Me.txtmaterialtjocklek.Name = "txtmaterialtjocklek"
        Me.txtmaterialtjocklek.Size = New System.Drawing.Size(39, 23)
        Me.txtmaterialtjocklek.TabIndex = 2
        Me.txtmaterialtjocklek.Text = "19"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(19, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(124, 15)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Materialtjocklek (mm)"
        '
        'txtlådsidor
        '
        Me.txtlådsidor.Location = New System.Drawing.Point(19, 62)
        Me.txtlådsidor.Multiline = True
        Me.txtlådsidor.Name = "txtlådsidor"
        Me.txtlådsidor.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtlådsidor.Size = New System.Drawing.Size(415, 443)
        Me.txtlådsidor.TabIndex = 0
        '
        'cmdavsluta
        '
        Me.cmdavsluta.Location = New System.Drawing.Point(419, 459)
        Me.cmdavsluta.Name = "cmdavsluta"
        Me.cmdavsluta.Size = New System.Drawing.Size(79, 40)
        Me.cmdavsluta.TabIndex = 27
        Me.cmdavsluta.Text = "Avsluta"
        Me.cmdavsluta.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 508)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(155, 15)
        Me.LinkLabel1.TabIndex = 28
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "https://www.velvarix.example/hifi"
        '
        'cmdhelp
        '
        Me.cmdhelp.Location = New System.Drawing.Point(334, 458)
        Me.cmdhelp.Name = "cmdhelp"
        Me.cmdhelp.Size = New System.Drawing.Size(79, 40)
        Me.cmdhelp.TabIndex = 29
        Me.cmdhelp.Text = "Hjälp..."
        Me.cmdhelp.UseVisualStyleBackColor = True
        '
        'grouphelp
        '
        Me.grouphelp.Controls.Add(Me.cmdhelpclose)
        Me.grouphelp.Controls.Add(Me.txthelp)
        Me.grouphelp.Location = New System.Drawing.Point(523, 6)
        Me.grouphelp.Name = "grouphelp"
        Me.grouphelp.Size = New System.Drawing.Size(638, 511)
        Me.grouphelp.TabIndex = 30
        Me.grouphelp.TabStop = False
        '
        'cmdhelpclose
        '
        Me.cmdhelpclose.Location = New System.Drawing.Point(514, 452)
        Me.cmdhelpclose.Name = "cmdhelpclose"
        Me.cmdhelpclose.Size = New System.Drawing.Size(83, 39)
        Me.cmdhelpclose.TabIndex = 1
        Me.cmdhelpclose.Text = "Stäng"
        Me.cmdhelpclose.UseVisualStyleBackColor = True
        '
        'txthelp
        '
        Me.txthelp.Location = New System.Drawing.Point(11, 30)
        Me.txthelp.Multiline = True
        Me.txthelp.Name = "txthelp"
        Me.txthelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txthelp.Size = New System.Drawing.Size(423, 462)
        Me.txthelp.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1173, 559)
        Me.Controls.Add(Me.grouphelp)
        Me.Controls.Add(Me.boxlådsidor)
        Me.Controls.Add(Me.cmdhelp)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.cmdavsluta)
        Me.Controls.Add(Me.lblerr)
        Me.Controls.Add(Me.btnlådsidorTL)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transmissionslinje / Kvartvågspipa"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.piceng, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picswe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtantalsd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.boxlådsidor.ResumeLayout(False)
        Me.boxlådsidor.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grouphelp.ResumeLayout(False)
        Me.grouphelp.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtfs As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtsd As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtarea2 As TextBox
    Friend WithEvents txtarea1 As TextBox
    Friend WithEvents txtlängd As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblstigning As Label
    Friend WithEvents txtbredd As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents lbltotalsd As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblhöjd As Label
    Friend WithEvents lblbredd As Label
    Friend WithEvents lbldjup3 As Label
    Friend WithEvents lbldjup2 As Label
    Friend WithEvents lbldjup1 As Label
    Friend WithEvents lbllådvolym As Label
    Friend WithEvents txtantalsd As NumericUpDown
    Friend WithEvents chkliksidig As CheckBox
    Friend WithEvents cmdberäkna As Button
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lbldrawwidth As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents toolstrip_lang As ToolStripDropDownButton
    Friend WithEvents SvenskaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EngelskaToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents piceng As PictureBox
    Friend WithEvents picswe As PictureBox
    Friend WithEvents cmdöversätt As Button
    Friend WithEvents lblelementplacering As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents btnlådsidorTL As Button
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents lblerr As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents boxlådsidor As GroupBox
    Friend WithEvents txtmaterialtjocklek As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtlådsidor As TextBox
    Friend WithEvents cmdberäknalådsidor As Button
    Friend WithEvents chkeng As CheckBox
    Friend WithEvents cmdstänglådsidor As Button
    Friend WithEvents lblerr2 As Label
    Friend WithEvents cmdavsluta As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents cmdhelp As Button
    Friend WithEvents grouphelp As GroupBox
    Friend WithEvents cmdhelpclose As Button
    Friend WithEvents txthelp As TextBox
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
End Class
