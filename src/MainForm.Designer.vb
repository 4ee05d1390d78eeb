Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HDProcessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave_Face = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSave_Hair = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSave_Ball = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSave_Boot = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSave_BootPrw = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSave_Glove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSave_Truf = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowSettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AdvancedSettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LanreLinToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HDStudio2012ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GaltetoCoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoTutorialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Progress = New System.Windows.Forms.ProgressBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Split_FaceHair_Panel = New System.Windows.Forms.SplitContainer()
        Me.Split_FaceTexture_Data = New System.Windows.Forms.SplitContainer()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TextureBox_1 = New System.Windows.Forms.PictureBox()
        Me.Face_Image_Zoom_Slider = New System.Windows.Forms.TrackBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.List_FaceHair_Panel = New System.Windows.Forms.ListBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txt_FaceTexture_Height = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Face_Hair_TextureType = New System.Windows.Forms.TextBox()
        Me.txt_FaceTexture_Width = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.Btn_FaceStartHDProccess = New System.Windows.Forms.ToolStripButton()
        Me.Face_Panel_TextureExport = New System.Windows.Forms.ToolStripSplitButton()
        Me.Btn_Export_FaceHair_BMP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_FaceHair_JPG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_FaceHair_PNG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_FaceHair_DDS = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_DisableBump = New System.Windows.Forms.ToolStripButton()
        Me.lblFaceSaveData = New System.Windows.Forms.ToolStripLabel()
        Me.lblHairSaveData = New System.Windows.Forms.ToolStripLabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RdBtn_Face = New System.Windows.Forms.RadioButton()
        Me.RdBtn_Hair = New System.Windows.Forms.RadioButton()
        Me.BtnOpenFace_Hair = New System.Windows.Forms.Button()
        Me.txtFace_Hair_Adress = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.NewTexturePanelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Split_Ball_Panel = New System.Windows.Forms.SplitContainer()
        Me.Split_BallTexture_Data = New System.Windows.Forms.SplitContainer()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TextureBox_2 = New System.Windows.Forms.PictureBox()
        Me.Ball_Image_Zoom_Slider = New System.Windows.Forms.TrackBar()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.List_Ball_Panel = New System.Windows.Forms.ListBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt_BallTexture_Height = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Ball_TextureType = New System.Windows.Forms.TextBox()
        Me.txt_BallTexture_Width = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MenuStrip4 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.Btn_BallStartHDProccess = New System.Windows.Forms.ToolStripButton()
        Me.Ball_Panel_TextureExport = New System.Windows.Forms.ToolStripSplitButton()
        Me.Btn_Export_Ball_BMP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Ball_JPG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Ball_PNG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Ball_DDS = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblBallSaveData = New System.Windows.Forms.ToolStripLabel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnOpenBall = New System.Windows.Forms.Button()
        Me.txtBall_Adress = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MenuStrip5 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Split_Boot_Panel = New System.Windows.Forms.SplitContainer()
        Me.Split_BootTexture_Data = New System.Windows.Forms.SplitContainer()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.TextureBox_3 = New System.Windows.Forms.PictureBox()
        Me.Boot_Image_Zoom_Slider = New System.Windows.Forms.TrackBar()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.List_Boot_Panel = New System.Windows.Forms.ListBox()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txt_BootTexture_Height = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Boot_TextureType = New System.Windows.Forms.TextBox()
        Me.txt_BootTexture_Width = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.MenuStrip6 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.Btn_BootStartHDProccess = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.Btn_Export_Boot_BMP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Boot_JPG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Boot_PNG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Boot_DDS = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblBootSaveData = New System.Windows.Forms.ToolStripLabel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnOpenBoot = New System.Windows.Forms.Button()
        Me.txtBoot_Adress = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MenuStrip7 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Split_BootPrw_Panel = New System.Windows.Forms.SplitContainer()
        Me.Split_BootPrwTexture_Data = New System.Windows.Forms.SplitContainer()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.TextureBox_4 = New System.Windows.Forms.PictureBox()
        Me.BootPrw_Image_Zoom_Slider = New System.Windows.Forms.TrackBar()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.List_BootPrw_Panel = New System.Windows.Forms.ListBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txt_BootPrwTexture_Height = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.BootPrw_TextureType = New System.Windows.Forms.TextBox()
        Me.txt_BootPrwTexture_Width = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.MenuStrip8 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.Btn_BootPrwStartHDProccess = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.Btn_Export_BootPrw_BMP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_BootPrw_JPG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_BootPrw_PNG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_BootPrw_DDS = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblBootPrwSaveData = New System.Windows.Forms.ToolStripLabel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnOpenBootPrw = New System.Windows.Forms.Button()
        Me.txtBootPrw_Adress = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.MenuStrip9 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Split_Glove_Panel = New System.Windows.Forms.SplitContainer()
        Me.Split_GloveTexture_Data = New System.Windows.Forms.SplitContainer()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.TextureBox_5 = New System.Windows.Forms.PictureBox()
        Me.Glove_Image_Zoom_Slider = New System.Windows.Forms.TrackBar()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.List_Glove_Panel = New System.Windows.Forms.ListBox()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txt_GloveTexture_Height = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Glove_TextureType = New System.Windows.Forms.TextBox()
        Me.txt_GloveTexture_Width = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.MenuStrip10 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip5 = New System.Windows.Forms.ToolStrip()
        Me.Btn_GloveStartHDProccess = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton3 = New System.Windows.Forms.ToolStripSplitButton()
        Me.Btn_Export_Glove_BMP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Glove_JPG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Glove_PNG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Glove_DDS = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblGloveSaveData = New System.Windows.Forms.ToolStripLabel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.BtnOpenGlove = New System.Windows.Forms.Button()
        Me.txtGlove_Adress = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.MenuStrip11 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Split_Truf_Panel = New System.Windows.Forms.SplitContainer()
        Me.Split_TrufTexture_Data = New System.Windows.Forms.SplitContainer()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.TextureBox_6 = New System.Windows.Forms.PictureBox()
        Me.Truf_Image_Zoom_Slider = New System.Windows.Forms.TrackBar()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.List_Truf_Panel = New System.Windows.Forms.ListBox()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txt_TrufTexture_Height = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Truf_TextureType = New System.Windows.Forms.TextBox()
        Me.txt_TrufTexture_Width = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.MenuStrip12 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip6 = New System.Windows.Forms.ToolStrip()
        Me.Btn_TrufStartHDProccess = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton4 = New System.Windows.Forms.ToolStripSplitButton()
        Me.Btn_Export_Truf_BMP = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Truf_JPG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Truf_PNG = New System.Windows.Forms.ToolStripMenuItem()
        Me.Btn_Export_Truf_DDS = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTrufSaveData = New System.Windows.Forms.ToolStripLabel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.BtnOpenTruf = New System.Windows.Forms.Button()
        Me.txtTruf_Adress = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.MenuStrip13 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Notify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.Split_FaceHair_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_FaceHair_Panel.Panel1.SuspendLayout()
        Me.Split_FaceHair_Panel.Panel2.SuspendLayout()
        Me.Split_FaceHair_Panel.SuspendLayout()
        CType(Me.Split_FaceTexture_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_FaceTexture_Data.Panel1.SuspendLayout()
        Me.Split_FaceTexture_Data.Panel2.SuspendLayout()
        Me.Split_FaceTexture_Data.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.TextureBox_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Face_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.MenuStrip3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.Split_Ball_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_Ball_Panel.Panel1.SuspendLayout()
        Me.Split_Ball_Panel.Panel2.SuspendLayout()
        Me.Split_Ball_Panel.SuspendLayout()
        CType(Me.Split_BallTexture_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_BallTexture_Data.Panel1.SuspendLayout()
        Me.Split_BallTexture_Data.Panel2.SuspendLayout()
        Me.Split_BallTexture_Data.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.TextureBox_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ball_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.MenuStrip4.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.MenuStrip5.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.Split_Boot_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_Boot_Panel.Panel1.SuspendLayout()
        Me.Split_Boot_Panel.Panel2.SuspendLayout()
        Me.Split_Boot_Panel.SuspendLayout()
        CType(Me.Split_BootTexture_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_BootTexture_Data.Panel1.SuspendLayout()
        Me.Split_BootTexture_Data.Panel2.SuspendLayout()
        Me.Split_BootTexture_Data.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.TextureBox_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Boot_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.MenuStrip6.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MenuStrip7.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.Split_BootPrw_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_BootPrw_Panel.Panel1.SuspendLayout()
        Me.Split_BootPrw_Panel.Panel2.SuspendLayout()
        Me.Split_BootPrw_Panel.SuspendLayout()
        CType(Me.Split_BootPrwTexture_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_BootPrwTexture_Data.Panel1.SuspendLayout()
        Me.Split_BootPrwTexture_Data.Panel2.SuspendLayout()
        Me.Split_BootPrwTexture_Data.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.TextureBox_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BootPrw_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.MenuStrip8.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.MenuStrip9.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.Split_Glove_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_Glove_Panel.Panel1.SuspendLayout()
        Me.Split_Glove_Panel.Panel2.SuspendLayout()
        Me.Split_Glove_Panel.SuspendLayout()
        CType(Me.Split_GloveTexture_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_GloveTexture_Data.Panel1.SuspendLayout()
        Me.Split_GloveTexture_Data.Panel2.SuspendLayout()
        Me.Split_GloveTexture_Data.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.TextureBox_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Glove_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.MenuStrip10.SuspendLayout()
        Me.ToolStrip5.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.MenuStrip11.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.Split_Truf_Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_Truf_Panel.Panel1.SuspendLayout()
        Me.Split_Truf_Panel.Panel2.SuspendLayout()
        Me.Split_Truf_Panel.SuspendLayout()
        CType(Me.Split_TrufTexture_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split_TrufTexture_Data.Panel1.SuspendLayout()
        Me.Split_TrufTexture_Data.Panel2.SuspendLayout()
        Me.Split_TrufTexture_Data.SuspendLayout()
        Me.Panel22.SuspendLayout()
        CType(Me.TextureBox_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Truf_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.MenuStrip12.SuspendLayout()
        Me.ToolStrip6.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.MenuStrip13.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingToolStripMenuItem, Me.AboutToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(741, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveToolStripMenuItem, Me.HDProcessToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSave_Face, Me.mnuSave_Hair, Me.ToolStripSeparator4, Me.mnuSave_Ball, Me.ToolStripSeparator5, Me.mnuSave_Boot, Me.ToolStripSeparator6, Me.mnuSave_BootPrw, Me.ToolStripSeparator7, Me.mnuSave_Glove, Me.ToolStripSeparator3, Me.mnuSave_Truf})
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(106, 30)
        Me.SaveToolStripMenuItem.Text = "Save"
        '
        'HDProcessToolStripMenuItem
        '
        Me.HDProcessToolStripMenuItem.Name = "HDProcessToolStripMenuItem"
        Me.HDProcessToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.HDProcessToolStripMenuItem.Text = "HD With Your Textures"
        '
        'mnuSave_Face
        '
        Me.mnuSave_Face.Name = "mnuSave_Face"
        Me.mnuSave_Face.Size = New System.Drawing.Size(145, 22)
        Me.mnuSave_Face.Text = "Face"
        '
        'mnuSave_Hair
        '
        Me.mnuSave_Hair.Name = "mnuSave_Hair"
        Me.mnuSave_Hair.Size = New System.Drawing.Size(145, 22)
        Me.mnuSave_Hair.Text = "Hair"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(142, 6)
        '
        'mnuSave_Ball
        '
        Me.mnuSave_Ball.Name = "mnuSave_Ball"
        Me.mnuSave_Ball.Size = New System.Drawing.Size(145, 22)
        Me.mnuSave_Ball.Text = "Ball"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(142, 6)
        '
        'mnuSave_Boot
        '
        Me.mnuSave_Boot.Name = "mnuSave_Boot"
        Me.mnuSave_Boot.Size = New System.Drawing.Size(145, 22)
        Me.mnuSave_Boot.Text = "Boot"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(142, 6)
        '
        'mnuSave_BootPrw
        '
        Me.mnuSave_BootPrw.Name = "mnuSave_BootPrw"
        Me.mnuSave_BootPrw.Size = New System.Drawing.Size(145, 22)
        Me.mnuSave_BootPrw.Text = "Boot-Perview"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(142, 6)
        '
        'mnuSave_Glove
        '
        Me.mnuSave_Glove.Name = "mnuSave_Glove"
        Me.mnuSave_Glove.Size = New System.Drawing.Size(145, 22)
        Me.mnuSave_Glove.Text = "Glove"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(142, 6)
        '
        'mnuSave_Truf
        '
        Me.mnuSave_Truf.Name = "mnuSave_Truf"
        Me.mnuSave_Truf.Size = New System.Drawing.Size(145, 22)
        Me.mnuSave_Truf.Text = "Truf"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(103, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(106, 30)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SettingToolStripMenuItem
        '
        Me.SettingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WindowSettingToolStripMenuItem, Me.ToolStripSeparator2, Me.AdvancedSettingToolStripMenuItem})
        Me.SettingToolStripMenuItem.Name = "SettingToolStripMenuItem"
        Me.SettingToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.SettingToolStripMenuItem.Text = "Setting"
        '
        'WindowSettingToolStripMenuItem
        '
        Me.WindowSettingToolStripMenuItem.Image = CType(resources.GetObject("WindowSettingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowSettingToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.WindowSettingToolStripMenuItem.Name = "WindowSettingToolStripMenuItem"
        Me.WindowSettingToolStripMenuItem.Size = New System.Drawing.Size(175, 30)
        Me.WindowSettingToolStripMenuItem.Text = "Window Setting"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(172, 6)
        '
        'AdvancedSettingToolStripMenuItem
        '
        Me.AdvancedSettingToolStripMenuItem.Enabled = False
        Me.AdvancedSettingToolStripMenuItem.Image = CType(resources.GetObject("AdvancedSettingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AdvancedSettingToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AdvancedSettingToolStripMenuItem.Name = "AdvancedSettingToolStripMenuItem"
        Me.AdvancedSettingToolStripMenuItem.Size = New System.Drawing.Size(175, 30)
        Me.AdvancedSettingToolStripMenuItem.Text = "Advanced Setting"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LanreLinToolStripMenuItem, Me.HDStudio2012ToolStripMenuItem, Me.GaltetoCoToolStripMenuItem})
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'LanreLinToolStripMenuItem
        '
        Me.LanreLinToolStripMenuItem.Image = CType(resources.GetObject("LanreLinToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LanreLinToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LanreLinToolStripMenuItem.Name = "LanreLinToolStripMenuItem"
        Me.LanreLinToolStripMenuItem.Size = New System.Drawing.Size(163, 30)
        Me.LanreLinToolStripMenuItem.Text = "LanreLin ™"
        '
        'HDStudio2012ToolStripMenuItem
        '
        Me.HDStudio2012ToolStripMenuItem.Image = CType(resources.GetObject("HDStudio2012ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HDStudio2012ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HDStudio2012ToolStripMenuItem.Name = "HDStudio2012ToolStripMenuItem"
        Me.HDStudio2012ToolStripMenuItem.Size = New System.Drawing.Size(163, 30)
        Me.HDStudio2012ToolStripMenuItem.Text = "HD Studio 2012"
        '
        'GaltetoCoToolStripMenuItem
        '
        Me.GaltetoCoToolStripMenuItem.Image = CType(resources.GetObject("GaltetoCoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.GaltetoCoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GaltetoCoToolStripMenuItem.Name = "GaltetoCoToolStripMenuItem"
        Me.GaltetoCoToolStripMenuItem.Size = New System.Drawing.Size(163, 30)
        Me.GaltetoCoToolStripMenuItem.Text = "Galteto co. ©"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VideoTutorialToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'VideoTutorialToolStripMenuItem
        '
        Me.VideoTutorialToolStripMenuItem.Image = CType(resources.GetObject("VideoTutorialToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VideoTutorialToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VideoTutorialToolStripMenuItem.Name = "VideoTutorialToolStripMenuItem"
        Me.VideoTutorialToolStripMenuItem.Size = New System.Drawing.Size(156, 30)
        Me.VideoTutorialToolStripMenuItem.Text = "Video Tutorial"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 708)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(741, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.IsLink = True
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(195, 17)
        Me.ToolStripStatusLabel1.Text = "All Right Reserved For LanreLin ™"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Progress)
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(741, 684)
        Me.Panel1.TabIndex = 4
        '
        'Progress
        '
        Me.Progress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Progress.Location = New System.Drawing.Point(318, 4)
        Me.Progress.MarqueeAnimationSpeed = 50
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(420, 13)
        Me.Progress.TabIndex = 12
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(741, 684)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.Split_FaceHair_Panel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(733, 658)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Face & Hair"
        '
        'Split_FaceHair_Panel
        '
        Me.Split_FaceHair_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_FaceHair_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_FaceHair_Panel.Location = New System.Drawing.Point(3, 3)
        Me.Split_FaceHair_Panel.Name = "Split_FaceHair_Panel"
        Me.Split_FaceHair_Panel.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_FaceHair_Panel.Panel1
        '
        Me.Split_FaceHair_Panel.Panel1.Controls.Add(Me.Split_FaceTexture_Data)
        Me.Split_FaceHair_Panel.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_FaceHair_Panel.Panel2
        '
        Me.Split_FaceHair_Panel.Panel2.Controls.Add(Me.Panel3)
        Me.Split_FaceHair_Panel.Panel2.Controls.Add(Me.MenuStrip2)
        Me.Split_FaceHair_Panel.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_FaceHair_Panel.Size = New System.Drawing.Size(727, 652)
        Me.Split_FaceHair_Panel.SplitterDistance = 562
        Me.Split_FaceHair_Panel.TabIndex = 1
        '
        'Split_FaceTexture_Data
        '
        Me.Split_FaceTexture_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_FaceTexture_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_FaceTexture_Data.Enabled = False
        Me.Split_FaceTexture_Data.Location = New System.Drawing.Point(0, 0)
        Me.Split_FaceTexture_Data.Name = "Split_FaceTexture_Data"
        Me.Split_FaceTexture_Data.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_FaceTexture_Data.Panel1
        '
        Me.Split_FaceTexture_Data.Panel1.Controls.Add(Me.Panel4)
        Me.Split_FaceTexture_Data.Panel1.Controls.Add(Me.Face_Image_Zoom_Slider)
        Me.Split_FaceTexture_Data.Panel1.Controls.Add(Me.Panel2)
        Me.Split_FaceTexture_Data.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_FaceTexture_Data.Panel2
        '
        Me.Split_FaceTexture_Data.Panel2.Controls.Add(Me.ToolStrip1)
        Me.Split_FaceTexture_Data.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_FaceTexture_Data.Size = New System.Drawing.Size(727, 562)
        Me.Split_FaceTexture_Data.SplitterDistance = 521
        Me.Split_FaceTexture_Data.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Controls.Add(Me.TextureBox_1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(725, 387)
        Me.Panel4.TabIndex = 7
        '
        'TextureBox_1
        '
        Me.TextureBox_1.BackColor = System.Drawing.Color.Transparent
        Me.TextureBox_1.Cursor = System.Windows.Forms.Cursors.Cross
        Me.TextureBox_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextureBox_1.Location = New System.Drawing.Point(0, 0)
        Me.TextureBox_1.Name = "TextureBox_1"
        Me.TextureBox_1.Size = New System.Drawing.Size(725, 387)
        Me.TextureBox_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.TextureBox_1.TabIndex = 9
        Me.TextureBox_1.TabStop = False
        '
        'Face_Image_Zoom_Slider
        '
        Me.Face_Image_Zoom_Slider.AutoSize = False
        Me.Face_Image_Zoom_Slider.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Face_Image_Zoom_Slider.LargeChange = 1
        Me.Face_Image_Zoom_Slider.Location = New System.Drawing.Point(0, 387)
        Me.Face_Image_Zoom_Slider.Maximum = 3
        Me.Face_Image_Zoom_Slider.Minimum = -3
        Me.Face_Image_Zoom_Slider.Name = "Face_Image_Zoom_Slider"
        Me.Face_Image_Zoom_Slider.Size = New System.Drawing.Size(725, 29)
        Me.Face_Image_Zoom_Slider.TabIndex = 6
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.List_FaceHair_Panel)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 416)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(725, 103)
        Me.Panel2.TabIndex = 5
        '
        'List_FaceHair_Panel
        '
        Me.List_FaceHair_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List_FaceHair_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.List_FaceHair_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List_FaceHair_Panel.FormattingEnabled = True
        Me.List_FaceHair_Panel.HorizontalScrollbar = True
        Me.List_FaceHair_Panel.IntegralHeight = False
        Me.List_FaceHair_Panel.Location = New System.Drawing.Point(0, 0)
        Me.List_FaceHair_Panel.MultiColumn = True
        Me.List_FaceHair_Panel.Name = "List_FaceHair_Panel"
        Me.List_FaceHair_Panel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List_FaceHair_Panel.Size = New System.Drawing.Size(420, 103)
        Me.List_FaceHair_Panel.TabIndex = 14
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.txt_FaceTexture_Height)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.Face_Hair_TextureType)
        Me.Panel5.Controls.Add(Me.txt_FaceTexture_Width)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.MenuStrip3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(420, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(305, 103)
        Me.Panel5.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(273, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(21, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "PX"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(273, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "PX"
        '
        'txt_FaceTexture_Height
        '
        Me.txt_FaceTexture_Height.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FaceTexture_Height.Enabled = False
        Me.txt_FaceTexture_Height.Location = New System.Drawing.Point(53, 51)
        Me.txt_FaceTexture_Height.Name = "txt_FaceTexture_Height"
        Me.txt_FaceTexture_Height.ReadOnly = True
        Me.txt_FaceTexture_Height.Size = New System.Drawing.Size(214, 20)
        Me.txt_FaceTexture_Height.TabIndex = 9
        Me.txt_FaceTexture_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Height : "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 79)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Format :"
        '
        'Face_Hair_TextureType
        '
        Me.Face_Hair_TextureType.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Face_Hair_TextureType.Enabled = False
        Me.Face_Hair_TextureType.Location = New System.Drawing.Point(53, 74)
        Me.Face_Hair_TextureType.Name = "Face_Hair_TextureType"
        Me.Face_Hair_TextureType.ReadOnly = True
        Me.Face_Hair_TextureType.Size = New System.Drawing.Size(242, 20)
        Me.Face_Hair_TextureType.TabIndex = 6
        Me.Face_Hair_TextureType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_FaceTexture_Width
        '
        Me.txt_FaceTexture_Width.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_FaceTexture_Width.Enabled = False
        Me.txt_FaceTexture_Width.Location = New System.Drawing.Point(53, 28)
        Me.txt_FaceTexture_Width.Name = "txt_FaceTexture_Width"
        Me.txt_FaceTexture_Width.ReadOnly = True
        Me.txt_FaceTexture_Width.Size = New System.Drawing.Size(214, 20)
        Me.txt_FaceTexture_Width.TabIndex = 3
        Me.txt_FaceTexture_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Width : "
        '
        'MenuStrip3
        '
        Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.MenuStrip3.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip3.Name = "MenuStrip3"
        Me.MenuStrip3.Size = New System.Drawing.Size(303, 24)
        Me.MenuStrip3.TabIndex = 1
        Me.MenuStrip3.Text = "MenuStrip3"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(82, 20)
        Me.ToolStripMenuItem1.Text = "Texture Info"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_FaceStartHDProccess, Me.Face_Panel_TextureExport, Me.btn_DisableBump, Me.lblFaceSaveData, Me.lblHairSaveData})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(725, 35)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'Btn_FaceStartHDProccess
        '
        Me.Btn_FaceStartHDProccess.Enabled = False
        Me.Btn_FaceStartHDProccess.Image = CType(resources.GetObject("Btn_FaceStartHDProccess.Image"), System.Drawing.Image)
        Me.Btn_FaceStartHDProccess.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_FaceStartHDProccess.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_FaceStartHDProccess.Name = "Btn_FaceStartHDProccess"
        Me.Btn_FaceStartHDProccess.Size = New System.Drawing.Size(101, 32)
        Me.Btn_FaceStartHDProccess.Text = "HD Proccess"
        Me.Btn_FaceStartHDProccess.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn_FaceStartHDProccess.ToolTipText = "Start HD Proccess"
        '
        'Face_Panel_TextureExport
        '
        Me.Face_Panel_TextureExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Export_FaceHair_BMP, Me.Btn_Export_FaceHair_JPG, Me.Btn_Export_FaceHair_PNG, Me.Btn_Export_FaceHair_DDS})
        Me.Face_Panel_TextureExport.Image = CType(resources.GetObject("Face_Panel_TextureExport.Image"), System.Drawing.Image)
        Me.Face_Panel_TextureExport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Face_Panel_TextureExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Face_Panel_TextureExport.Name = "Face_Panel_TextureExport"
        Me.Face_Panel_TextureExport.Size = New System.Drawing.Size(80, 32)
        Me.Face_Panel_TextureExport.Text = "Export"
        Me.Face_Panel_TextureExport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Face_Panel_TextureExport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Face_Panel_TextureExport.ToolTipText = "Export Texture"
        '
        'Btn_Export_FaceHair_BMP
        '
        Me.Btn_Export_FaceHair_BMP.Name = "Btn_Export_FaceHair_BMP"
        Me.Btn_Export_FaceHair_BMP.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_FaceHair_BMP.Text = "Export As BMP"
        '
        'Btn_Export_FaceHair_JPG
        '
        Me.Btn_Export_FaceHair_JPG.Name = "Btn_Export_FaceHair_JPG"
        Me.Btn_Export_FaceHair_JPG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_FaceHair_JPG.Text = "Export As JPG"
        '
        'Btn_Export_FaceHair_PNG
        '
        Me.Btn_Export_FaceHair_PNG.Name = "Btn_Export_FaceHair_PNG"
        Me.Btn_Export_FaceHair_PNG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_FaceHair_PNG.Text = "Export As PNG"
        '
        'Btn_Export_FaceHair_DDS
        '
        Me.Btn_Export_FaceHair_DDS.Name = "Btn_Export_FaceHair_DDS"
        Me.Btn_Export_FaceHair_DDS.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_FaceHair_DDS.Text = "Export As DDS"
        '
        'btn_DisableBump
        '
        Me.btn_DisableBump.Enabled = False
        Me.btn_DisableBump.Image = CType(resources.GetObject("btn_DisableBump.Image"), System.Drawing.Image)
        Me.btn_DisableBump.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.btn_DisableBump.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_DisableBump.Name = "btn_DisableBump"
        Me.btn_DisableBump.Size = New System.Drawing.Size(108, 32)
        Me.btn_DisableBump.Text = "Disable Bump"
        Me.btn_DisableBump.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        'lblFaceSaveData
        '
        Me.lblFaceSaveData.ForeColor = System.Drawing.Color.Red
        Me.lblFaceSaveData.Name = "lblFaceSaveData"
        Me.lblFaceSaveData.Size = New System.Drawing.Size(23, 32)
        Me.lblFaceSaveData.Text = "No"
        Me.lblFaceSaveData.Visible = False
        '
        'lblHairSaveData
        '
        Me.lblHairSaveData.ForeColor = System.Drawing.Color.Red
        Me.lblHairSaveData.Name = "lblHairSaveData"
        Me.lblHairSaveData.Size = New System.Drawing.Size(23, 32)
        Me.lblHairSaveData.Text = "No"
        Me.lblHairSaveData.Visible = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 27)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(725, 57)
        Me.Panel3.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.RdBtn_Face)
        Me.GroupBox1.Controls.Add(Me.RdBtn_Hair)
        Me.GroupBox1.Controls.Add(Me.BtnOpenFace_Hair)
        Me.GroupBox1.Controls.Add(Me.txtFace_Hair_Adress)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(711, 45)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Open File"
        '
        'RdBtn_Face
        '
        Me.RdBtn_Face.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.RdBtn_Face.AutoSize = True
        Me.RdBtn_Face.Location = New System.Drawing.Point(607, 17)
        Me.RdBtn_Face.Name = "RdBtn_Face"
        Me.RdBtn_Face.Size = New System.Drawing.Size(49, 17)
        Me.RdBtn_Face.TabIndex = 6
        Me.RdBtn_Face.Text = "Face"
        Me.RdBtn_Face.UseVisualStyleBackColor = True
        '
        'RdBtn_Hair
        '
        Me.RdBtn_Hair.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.RdBtn_Hair.AutoSize = True
        Me.RdBtn_Hair.Location = New System.Drawing.Point(658, 17)
        Me.RdBtn_Hair.Name = "RdBtn_Hair"
        Me.RdBtn_Hair.Size = New System.Drawing.Size(44, 17)
        Me.RdBtn_Hair.TabIndex = 7
        Me.RdBtn_Hair.Text = "Hair"
        Me.RdBtn_Hair.UseVisualStyleBackColor = True
        '
        'BtnOpenFace_Hair
        '
        Me.BtnOpenFace_Hair.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOpenFace_Hair.Enabled = False
        Me.BtnOpenFace_Hair.Location = New System.Drawing.Point(525, 14)
        Me.BtnOpenFace_Hair.Name = "BtnOpenFace_Hair"
        Me.BtnOpenFace_Hair.Size = New System.Drawing.Size(75, 23)
        Me.BtnOpenFace_Hair.TabIndex = 2
        Me.BtnOpenFace_Hair.Text = "Open"
        Me.BtnOpenFace_Hair.UseVisualStyleBackColor = True
        '
        'txtFace_Hair_Adress
        '
        Me.txtFace_Hair_Adress.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFace_Hair_Adress.Location = New System.Drawing.Point(44, 15)
        Me.txtFace_Hair_Adress.Name = "txtFace_Hair_Adress"
        Me.txtFace_Hair_Adress.ReadOnly = True
        Me.txtFace_Hair_Adress.Size = New System.Drawing.Size(475, 20)
        Me.txtFace_Hair_Adress.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Path :"
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTexturePanelToolStripMenuItem})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(725, 27)
        Me.MenuStrip2.TabIndex = 0
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'NewTexturePanelToolStripMenuItem
        '
        Me.NewTexturePanelToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NewTexturePanelToolStripMenuItem.Name = "NewTexturePanelToolStripMenuItem"
        Me.NewTexturePanelToolStripMenuItem.Size = New System.Drawing.Size(78, 23)
        Me.NewTexturePanelToolStripMenuItem.Text = "File Panel"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Split_Ball_Panel)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(733, 658)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ball"
        '
        'Split_Ball_Panel
        '
        Me.Split_Ball_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_Ball_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_Ball_Panel.Location = New System.Drawing.Point(3, 3)
        Me.Split_Ball_Panel.Name = "Split_Ball_Panel"
        Me.Split_Ball_Panel.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_Ball_Panel.Panel1
        '
        Me.Split_Ball_Panel.Panel1.Controls.Add(Me.Split_BallTexture_Data)
        Me.Split_Ball_Panel.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_Ball_Panel.Panel2
        '
        Me.Split_Ball_Panel.Panel2.Controls.Add(Me.Panel9)
        Me.Split_Ball_Panel.Panel2.Controls.Add(Me.MenuStrip5)
        Me.Split_Ball_Panel.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_Ball_Panel.Size = New System.Drawing.Size(727, 652)
        Me.Split_Ball_Panel.SplitterDistance = 562
        Me.Split_Ball_Panel.TabIndex = 2
        '
        'Split_BallTexture_Data
        '
        Me.Split_BallTexture_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_BallTexture_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_BallTexture_Data.Enabled = False
        Me.Split_BallTexture_Data.Location = New System.Drawing.Point(0, 0)
        Me.Split_BallTexture_Data.Name = "Split_BallTexture_Data"
        Me.Split_BallTexture_Data.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_BallTexture_Data.Panel1
        '
        Me.Split_BallTexture_Data.Panel1.Controls.Add(Me.Panel6)
        Me.Split_BallTexture_Data.Panel1.Controls.Add(Me.Ball_Image_Zoom_Slider)
        Me.Split_BallTexture_Data.Panel1.Controls.Add(Me.Panel7)
        Me.Split_BallTexture_Data.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_BallTexture_Data.Panel2
        '
        Me.Split_BallTexture_Data.Panel2.Controls.Add(Me.ToolStrip2)
        Me.Split_BallTexture_Data.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_BallTexture_Data.Size = New System.Drawing.Size(725, 560)
        Me.Split_BallTexture_Data.SplitterDistance = 517
        Me.Split_BallTexture_Data.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.Controls.Add(Me.TextureBox_2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(723, 383)
        Me.Panel6.TabIndex = 7
        '
        'TextureBox_2
        '
        Me.TextureBox_2.BackColor = System.Drawing.Color.Transparent
        Me.TextureBox_2.Cursor = System.Windows.Forms.Cursors.Cross
        Me.TextureBox_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextureBox_2.Location = New System.Drawing.Point(0, 0)
        Me.TextureBox_2.Name = "TextureBox_2"
        Me.TextureBox_2.Size = New System.Drawing.Size(723, 383)
        Me.TextureBox_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.TextureBox_2.TabIndex = 9
        Me.TextureBox_2.TabStop = False
        '
        'Ball_Image_Zoom_Slider
        '
        Me.Ball_Image_Zoom_Slider.AutoSize = False
        Me.Ball_Image_Zoom_Slider.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Ball_Image_Zoom_Slider.LargeChange = 1
        Me.Ball_Image_Zoom_Slider.Location = New System.Drawing.Point(0, 383)
        Me.Ball_Image_Zoom_Slider.Maximum = 3
        Me.Ball_Image_Zoom_Slider.Minimum = -3
        Me.Ball_Image_Zoom_Slider.Name = "Ball_Image_Zoom_Slider"
        Me.Ball_Image_Zoom_Slider.Size = New System.Drawing.Size(723, 29)
        Me.Ball_Image_Zoom_Slider.TabIndex = 6
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.White
        Me.Panel7.Controls.Add(Me.List_Ball_Panel)
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 412)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(723, 103)
        Me.Panel7.TabIndex = 5
        '
        'List_Ball_Panel
        '
        Me.List_Ball_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List_Ball_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.List_Ball_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List_Ball_Panel.FormattingEnabled = True
        Me.List_Ball_Panel.HorizontalScrollbar = True
        Me.List_Ball_Panel.IntegralHeight = False
        Me.List_Ball_Panel.Location = New System.Drawing.Point(0, 0)
        Me.List_Ball_Panel.MultiColumn = True
        Me.List_Ball_Panel.Name = "List_Ball_Panel"
        Me.List_Ball_Panel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List_Ball_Panel.Size = New System.Drawing.Size(418, 103)
        Me.List_Ball_Panel.TabIndex = 14
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.txt_BallTexture_Height)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Controls.Add(Me.Label10)
        Me.Panel8.Controls.Add(Me.Ball_TextureType)
        Me.Panel8.Controls.Add(Me.txt_BallTexture_Width)
        Me.Panel8.Controls.Add(Me.Label11)
        Me.Panel8.Controls.Add(Me.MenuStrip4)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(418, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(305, 103)
        Me.Panel8.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(273, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "PX"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(273, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "PX"
        '
        'txt_BallTexture_Height
        '
        Me.txt_BallTexture_Height.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BallTexture_Height.Enabled = False
        Me.txt_BallTexture_Height.Location = New System.Drawing.Point(53, 51)
        Me.txt_BallTexture_Height.Name = "txt_BallTexture_Height"
        Me.txt_BallTexture_Height.ReadOnly = True
        Me.txt_BallTexture_Height.Size = New System.Drawing.Size(214, 20)
        Me.txt_BallTexture_Height.TabIndex = 9
        Me.txt_BallTexture_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 54)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Height : "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 79)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Format :"
        '
        'Ball_TextureType
        '
        Me.Ball_TextureType.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ball_TextureType.Enabled = False
        Me.Ball_TextureType.Location = New System.Drawing.Point(53, 74)
        Me.Ball_TextureType.Name = "Ball_TextureType"
        Me.Ball_TextureType.ReadOnly = True
        Me.Ball_TextureType.Size = New System.Drawing.Size(242, 20)
        Me.Ball_TextureType.TabIndex = 6
        Me.Ball_TextureType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BallTexture_Width
        '
        Me.txt_BallTexture_Width.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BallTexture_Width.Enabled = False
        Me.txt_BallTexture_Width.Location = New System.Drawing.Point(53, 28)
        Me.txt_BallTexture_Width.Name = "txt_BallTexture_Width"
        Me.txt_BallTexture_Width.ReadOnly = True
        Me.txt_BallTexture_Width.Size = New System.Drawing.Size(214, 20)
        Me.txt_BallTexture_Width.TabIndex = 3
        Me.txt_BallTexture_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(44, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Width : "
        '
        'MenuStrip4
        '
        Me.MenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.MenuStrip4.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip4.Name = "MenuStrip4"
        Me.MenuStrip4.Size = New System.Drawing.Size(303, 24)
        Me.MenuStrip4.TabIndex = 1
        Me.MenuStrip4.Text = "MenuStrip4"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(82, 20)
        Me.ToolStripMenuItem2.Text = "Texture Info"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_BallStartHDProccess, Me.Ball_Panel_TextureExport, Me.lblBallSaveData})
        Me.ToolStrip2.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip2.Size = New System.Drawing.Size(723, 37)
        Me.ToolStrip2.TabIndex = 3
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'Btn_BallStartHDProccess
        '
        Me.Btn_BallStartHDProccess.Enabled = False
        Me.Btn_BallStartHDProccess.Image = CType(resources.GetObject("Btn_BallStartHDProccess.Image"), System.Drawing.Image)
        Me.Btn_BallStartHDProccess.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_BallStartHDProccess.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BallStartHDProccess.Name = "Btn_BallStartHDProccess"
        Me.Btn_BallStartHDProccess.Size = New System.Drawing.Size(101, 34)
        Me.Btn_BallStartHDProccess.Text = "HD Proccess"
        Me.Btn_BallStartHDProccess.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn_BallStartHDProccess.ToolTipText = "Start HD Proccess"
        '
        'Ball_Panel_TextureExport
        '
        Me.Ball_Panel_TextureExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Export_Ball_BMP, Me.Btn_Export_Ball_JPG, Me.Btn_Export_Ball_PNG, Me.Btn_Export_Ball_DDS})
        Me.Ball_Panel_TextureExport.Image = CType(resources.GetObject("Ball_Panel_TextureExport.Image"), System.Drawing.Image)
        Me.Ball_Panel_TextureExport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Ball_Panel_TextureExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Ball_Panel_TextureExport.Name = "Ball_Panel_TextureExport"
        Me.Ball_Panel_TextureExport.Size = New System.Drawing.Size(80, 34)
        Me.Ball_Panel_TextureExport.Text = "Export"
        Me.Ball_Panel_TextureExport.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Ball_Panel_TextureExport.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Ball_Panel_TextureExport.ToolTipText = "Export Texture"
        '
        'Btn_Export_Ball_BMP
        '
        Me.Btn_Export_Ball_BMP.Name = "Btn_Export_Ball_BMP"
        Me.Btn_Export_Ball_BMP.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Ball_BMP.Text = "Export As BMP"
        '
        'Btn_Export_Ball_JPG
        '
        Me.Btn_Export_Ball_JPG.Name = "Btn_Export_Ball_JPG"
        Me.Btn_Export_Ball_JPG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Ball_JPG.Text = "Export As JPG"
        '
        'Btn_Export_Ball_PNG
        '
        Me.Btn_Export_Ball_PNG.Name = "Btn_Export_Ball_PNG"
        Me.Btn_Export_Ball_PNG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Ball_PNG.Text = "Export As PNG"
        '
        'Btn_Export_Ball_DDS
        '
        Me.Btn_Export_Ball_DDS.Name = "Btn_Export_Ball_DDS"
        Me.Btn_Export_Ball_DDS.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Ball_DDS.Text = "Export As DDS"
        '
        'lblBallSaveData
        '
        Me.lblBallSaveData.ForeColor = System.Drawing.Color.Red
        Me.lblBallSaveData.Name = "lblBallSaveData"
        Me.lblBallSaveData.Size = New System.Drawing.Size(23, 34)
        Me.lblBallSaveData.Text = "No"
        Me.lblBallSaveData.Visible = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.GroupBox2)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 27)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(725, 57)
        Me.Panel9.TabIndex = 7
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.BtnOpenBall)
        Me.GroupBox2.Controls.Add(Me.txtBall_Adress)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(711, 45)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Open File"
        '
        'BtnOpenBall
        '
        Me.BtnOpenBall.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOpenBall.Location = New System.Drawing.Point(630, 14)
        Me.BtnOpenBall.Name = "BtnOpenBall"
        Me.BtnOpenBall.Size = New System.Drawing.Size(75, 23)
        Me.BtnOpenBall.TabIndex = 2
        Me.BtnOpenBall.Text = "Open"
        Me.BtnOpenBall.UseVisualStyleBackColor = True
        '
        'txtBall_Adress
        '
        Me.txtBall_Adress.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBall_Adress.Location = New System.Drawing.Point(44, 15)
        Me.txtBall_Adress.Name = "txtBall_Adress"
        Me.txtBall_Adress.ReadOnly = True
        Me.txtBall_Adress.Size = New System.Drawing.Size(580, 20)
        Me.txtBall_Adress.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Path :"
        '
        'MenuStrip5
        '
        Me.MenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8})
        Me.MenuStrip5.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip5.Name = "MenuStrip5"
        Me.MenuStrip5.Size = New System.Drawing.Size(725, 27)
        Me.MenuStrip5.TabIndex = 0
        Me.MenuStrip5.Text = "MenuStrip5"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(78, 23)
        Me.ToolStripMenuItem8.Text = "File Panel"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Split_Boot_Panel)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(733, 658)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Boot"
        '
        'Split_Boot_Panel
        '
        Me.Split_Boot_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_Boot_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_Boot_Panel.Location = New System.Drawing.Point(3, 3)
        Me.Split_Boot_Panel.Name = "Split_Boot_Panel"
        Me.Split_Boot_Panel.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_Boot_Panel.Panel1
        '
        Me.Split_Boot_Panel.Panel1.Controls.Add(Me.Split_BootTexture_Data)
        Me.Split_Boot_Panel.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_Boot_Panel.Panel2
        '
        Me.Split_Boot_Panel.Panel2.Controls.Add(Me.Panel13)
        Me.Split_Boot_Panel.Panel2.Controls.Add(Me.MenuStrip7)
        Me.Split_Boot_Panel.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_Boot_Panel.Size = New System.Drawing.Size(727, 652)
        Me.Split_Boot_Panel.SplitterDistance = 562
        Me.Split_Boot_Panel.TabIndex = 3
        '
        'Split_BootTexture_Data
        '
        Me.Split_BootTexture_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_BootTexture_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_BootTexture_Data.Enabled = False
        Me.Split_BootTexture_Data.Location = New System.Drawing.Point(0, 0)
        Me.Split_BootTexture_Data.Name = "Split_BootTexture_Data"
        Me.Split_BootTexture_Data.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_BootTexture_Data.Panel1
        '
        Me.Split_BootTexture_Data.Panel1.Controls.Add(Me.Panel10)
        Me.Split_BootTexture_Data.Panel1.Controls.Add(Me.Boot_Image_Zoom_Slider)
        Me.Split_BootTexture_Data.Panel1.Controls.Add(Me.Panel11)
        Me.Split_BootTexture_Data.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_BootTexture_Data.Panel2
        '
        Me.Split_BootTexture_Data.Panel2.Controls.Add(Me.ToolStrip3)
        Me.Split_BootTexture_Data.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_BootTexture_Data.Size = New System.Drawing.Size(725, 560)
        Me.Split_BootTexture_Data.SplitterDistance = 517
        Me.Split_BootTexture_Data.TabIndex = 0
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Silver
        Me.Panel10.Controls.Add(Me.TextureBox_3)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(723, 383)
        Me.Panel10.TabIndex = 7
        '
        'TextureBox_3
        '
        Me.TextureBox_3.BackColor = System.Drawing.Color.Transparent
        Me.TextureBox_3.Cursor = System.Windows.Forms.Cursors.Cross
        Me.TextureBox_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextureBox_3.Location = New System.Drawing.Point(0, 0)
        Me.TextureBox_3.Name = "TextureBox_3"
        Me.TextureBox_3.Size = New System.Drawing.Size(723, 383)
        Me.TextureBox_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.TextureBox_3.TabIndex = 9
        Me.TextureBox_3.TabStop = False
        '
        'Boot_Image_Zoom_Slider
        '
        Me.Boot_Image_Zoom_Slider.AutoSize = False
        Me.Boot_Image_Zoom_Slider.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Boot_Image_Zoom_Slider.LargeChange = 1
        Me.Boot_Image_Zoom_Slider.Location = New System.Drawing.Point(0, 383)
        Me.Boot_Image_Zoom_Slider.Maximum = 3
        Me.Boot_Image_Zoom_Slider.Minimum = -3
        Me.Boot_Image_Zoom_Slider.Name = "Boot_Image_Zoom_Slider"
        Me.Boot_Image_Zoom_Slider.Size = New System.Drawing.Size(723, 29)
        Me.Boot_Image_Zoom_Slider.TabIndex = 6
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.White
        Me.Panel11.Controls.Add(Me.List_Boot_Panel)
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel11.Location = New System.Drawing.Point(0, 412)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(723, 103)
        Me.Panel11.TabIndex = 5
        '
        'List_Boot_Panel
        '
        Me.List_Boot_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List_Boot_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.List_Boot_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List_Boot_Panel.FormattingEnabled = True
        Me.List_Boot_Panel.HorizontalScrollbar = True
        Me.List_Boot_Panel.IntegralHeight = False
        Me.List_Boot_Panel.Location = New System.Drawing.Point(0, 0)
        Me.List_Boot_Panel.MultiColumn = True
        Me.List_Boot_Panel.Name = "List_Boot_Panel"
        Me.List_Boot_Panel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List_Boot_Panel.Size = New System.Drawing.Size(418, 103)
        Me.List_Boot_Panel.TabIndex = 14
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label13)
        Me.Panel12.Controls.Add(Me.Label14)
        Me.Panel12.Controls.Add(Me.txt_BootTexture_Height)
        Me.Panel12.Controls.Add(Me.Label15)
        Me.Panel12.Controls.Add(Me.Label16)
        Me.Panel12.Controls.Add(Me.Boot_TextureType)
        Me.Panel12.Controls.Add(Me.txt_BootTexture_Width)
        Me.Panel12.Controls.Add(Me.Label17)
        Me.Panel12.Controls.Add(Me.MenuStrip6)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel12.Location = New System.Drawing.Point(418, 0)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(305, 103)
        Me.Panel12.TabIndex = 7
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(273, 54)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(21, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "PX"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(273, 32)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(21, 13)
        Me.Label14.TabIndex = 10
        Me.Label14.Text = "PX"
        '
        'txt_BootTexture_Height
        '
        Me.txt_BootTexture_Height.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BootTexture_Height.Enabled = False
        Me.txt_BootTexture_Height.Location = New System.Drawing.Point(53, 51)
        Me.txt_BootTexture_Height.Name = "txt_BootTexture_Height"
        Me.txt_BootTexture_Height.ReadOnly = True
        Me.txt_BootTexture_Height.Size = New System.Drawing.Size(214, 20)
        Me.txt_BootTexture_Height.TabIndex = 9
        Me.txt_BootTexture_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(4, 54)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(47, 13)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Height : "
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(45, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Format :"
        '
        'Boot_TextureType
        '
        Me.Boot_TextureType.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Boot_TextureType.Enabled = False
        Me.Boot_TextureType.Location = New System.Drawing.Point(53, 74)
        Me.Boot_TextureType.Name = "Boot_TextureType"
        Me.Boot_TextureType.ReadOnly = True
        Me.Boot_TextureType.Size = New System.Drawing.Size(242, 20)
        Me.Boot_TextureType.TabIndex = 6
        Me.Boot_TextureType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BootTexture_Width
        '
        Me.txt_BootTexture_Width.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BootTexture_Width.Enabled = False
        Me.txt_BootTexture_Width.Location = New System.Drawing.Point(53, 28)
        Me.txt_BootTexture_Width.Name = "txt_BootTexture_Width"
        Me.txt_BootTexture_Width.ReadOnly = True
        Me.txt_BootTexture_Width.Size = New System.Drawing.Size(214, 20)
        Me.txt_BootTexture_Width.TabIndex = 3
        Me.txt_BootTexture_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(7, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Width : "
        '
        'MenuStrip6
        '
        Me.MenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3})
        Me.MenuStrip6.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip6.Name = "MenuStrip6"
        Me.MenuStrip6.Size = New System.Drawing.Size(303, 24)
        Me.MenuStrip6.TabIndex = 1
        Me.MenuStrip6.Text = "MenuStrip6"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(82, 20)
        Me.ToolStripMenuItem3.Text = "Texture Info"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip3.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_BootStartHDProccess, Me.ToolStripSplitButton1, Me.lblBootSaveData})
        Me.ToolStrip3.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip3.Size = New System.Drawing.Size(723, 37)
        Me.ToolStrip3.TabIndex = 3
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'Btn_BootStartHDProccess
        '
        Me.Btn_BootStartHDProccess.Enabled = False
        Me.Btn_BootStartHDProccess.Image = CType(resources.GetObject("Btn_BootStartHDProccess.Image"), System.Drawing.Image)
        Me.Btn_BootStartHDProccess.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_BootStartHDProccess.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BootStartHDProccess.Name = "Btn_BootStartHDProccess"
        Me.Btn_BootStartHDProccess.Size = New System.Drawing.Size(101, 34)
        Me.Btn_BootStartHDProccess.Text = "HD Proccess"
        Me.Btn_BootStartHDProccess.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn_BootStartHDProccess.ToolTipText = "Start HD Proccess"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Export_Boot_BMP, Me.Btn_Export_Boot_JPG, Me.Btn_Export_Boot_PNG, Me.Btn_Export_Boot_DDS})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(80, 34)
        Me.ToolStripSplitButton1.Text = "Export"
        Me.ToolStripSplitButton1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripSplitButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripSplitButton1.ToolTipText = "Export Texture"
        '
        'Btn_Export_Boot_BMP
        '
        Me.Btn_Export_Boot_BMP.Name = "Btn_Export_Boot_BMP"
        Me.Btn_Export_Boot_BMP.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Boot_BMP.Text = "Export As BMP"
        '
        'Btn_Export_Boot_JPG
        '
        Me.Btn_Export_Boot_JPG.Name = "Btn_Export_Boot_JPG"
        Me.Btn_Export_Boot_JPG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Boot_JPG.Text = "Export As JPG"
        '
        'Btn_Export_Boot_PNG
        '
        Me.Btn_Export_Boot_PNG.Name = "Btn_Export_Boot_PNG"
        Me.Btn_Export_Boot_PNG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Boot_PNG.Text = "Export As PNG"
        '
        'Btn_Export_Boot_DDS
        '
        Me.Btn_Export_Boot_DDS.Name = "Btn_Export_Boot_DDS"
        Me.Btn_Export_Boot_DDS.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Boot_DDS.Text = "Export As DDS"
        '
        'lblBootSaveData
        '
        Me.lblBootSaveData.ForeColor = System.Drawing.Color.Red
        Me.lblBootSaveData.Name = "lblBootSaveData"
        Me.lblBootSaveData.Size = New System.Drawing.Size(23, 34)
        Me.lblBootSaveData.Text = "No"
        Me.lblBootSaveData.Visible = False
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.GroupBox3)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(0, 27)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(725, 57)
        Me.Panel13.TabIndex = 7
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.BtnOpenBoot)
        Me.GroupBox3.Controls.Add(Me.txtBoot_Adress)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(711, 45)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Open File"
        '
        'BtnOpenBoot
        '
        Me.BtnOpenBoot.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOpenBoot.Location = New System.Drawing.Point(630, 14)
        Me.BtnOpenBoot.Name = "BtnOpenBoot"
        Me.BtnOpenBoot.Size = New System.Drawing.Size(75, 23)
        Me.BtnOpenBoot.TabIndex = 2
        Me.BtnOpenBoot.Text = "Open"
        Me.BtnOpenBoot.UseVisualStyleBackColor = True
        '
        'txtBoot_Adress
        '
        Me.txtBoot_Adress.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBoot_Adress.Location = New System.Drawing.Point(44, 15)
        Me.txtBoot_Adress.Name = "txtBoot_Adress"
        Me.txtBoot_Adress.ReadOnly = True
        Me.txtBoot_Adress.Size = New System.Drawing.Size(580, 20)
        Me.txtBoot_Adress.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 18)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Path :"
        '
        'MenuStrip7
        '
        Me.MenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10})
        Me.MenuStrip7.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip7.Name = "MenuStrip7"
        Me.MenuStrip7.Size = New System.Drawing.Size(725, 27)
        Me.MenuStrip7.TabIndex = 0
        Me.MenuStrip7.Text = "MenuStrip7"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(78, 23)
        Me.ToolStripMenuItem10.Text = "File Panel"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.Split_BootPrw_Panel)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(733, 658)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Boot Perview"
        '
        'Split_BootPrw_Panel
        '
        Me.Split_BootPrw_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_BootPrw_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_BootPrw_Panel.Location = New System.Drawing.Point(3, 3)
        Me.Split_BootPrw_Panel.Name = "Split_BootPrw_Panel"
        Me.Split_BootPrw_Panel.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_BootPrw_Panel.Panel1
        '
        Me.Split_BootPrw_Panel.Panel1.Controls.Add(Me.Split_BootPrwTexture_Data)
        Me.Split_BootPrw_Panel.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_BootPrw_Panel.Panel2
        '
        Me.Split_BootPrw_Panel.Panel2.Controls.Add(Me.Panel17)
        Me.Split_BootPrw_Panel.Panel2.Controls.Add(Me.MenuStrip9)
        Me.Split_BootPrw_Panel.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_BootPrw_Panel.Size = New System.Drawing.Size(727, 652)
        Me.Split_BootPrw_Panel.SplitterDistance = 562
        Me.Split_BootPrw_Panel.TabIndex = 4
        '
        'Split_BootPrwTexture_Data
        '
        Me.Split_BootPrwTexture_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_BootPrwTexture_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_BootPrwTexture_Data.Enabled = False
        Me.Split_BootPrwTexture_Data.Location = New System.Drawing.Point(0, 0)
        Me.Split_BootPrwTexture_Data.Name = "Split_BootPrwTexture_Data"
        Me.Split_BootPrwTexture_Data.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_BootPrwTexture_Data.Panel1
        '
        Me.Split_BootPrwTexture_Data.Panel1.Controls.Add(Me.Panel14)
        Me.Split_BootPrwTexture_Data.Panel1.Controls.Add(Me.BootPrw_Image_Zoom_Slider)
        Me.Split_BootPrwTexture_Data.Panel1.Controls.Add(Me.Panel15)
        Me.Split_BootPrwTexture_Data.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_BootPrwTexture_Data.Panel2
        '
        Me.Split_BootPrwTexture_Data.Panel2.Controls.Add(Me.ToolStrip4)
        Me.Split_BootPrwTexture_Data.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_BootPrwTexture_Data.Size = New System.Drawing.Size(725, 560)
        Me.Split_BootPrwTexture_Data.SplitterDistance = 517
        Me.Split_BootPrwTexture_Data.TabIndex = 0
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Silver
        Me.Panel14.Controls.Add(Me.TextureBox_4)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(0, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(723, 383)
        Me.Panel14.TabIndex = 7
        '
        'TextureBox_4
        '
        Me.TextureBox_4.BackColor = System.Drawing.Color.Transparent
        Me.TextureBox_4.Cursor = System.Windows.Forms.Cursors.Cross
        Me.TextureBox_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextureBox_4.Location = New System.Drawing.Point(0, 0)
        Me.TextureBox_4.Name = "TextureBox_4"
        Me.TextureBox_4.Size = New System.Drawing.Size(723, 383)
        Me.TextureBox_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.TextureBox_4.TabIndex = 9
        Me.TextureBox_4.TabStop = False
        '
        'BootPrw_Image_Zoom_Slider
        '
        Me.BootPrw_Image_Zoom_Slider.AutoSize = False
        Me.BootPrw_Image_Zoom_Slider.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BootPrw_Image_Zoom_Slider.LargeChange = 1
        Me.BootPrw_Image_Zoom_Slider.Location = New System.Drawing.Point(0, 383)
        Me.BootPrw_Image_Zoom_Slider.Maximum = 3
        Me.BootPrw_Image_Zoom_Slider.Minimum = -3
        Me.BootPrw_Image_Zoom_Slider.Name = "BootPrw_Image_Zoom_Slider"
        Me.BootPrw_Image_Zoom_Slider.Size = New System.Drawing.Size(723, 29)
        Me.BootPrw_Image_Zoom_Slider.TabIndex = 6
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.White
        Me.Panel15.Controls.Add(Me.List_BootPrw_Panel)
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel15.Location = New System.Drawing.Point(0, 412)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(723, 103)
        Me.Panel15.TabIndex = 5
        '
        'List_BootPrw_Panel
        '
        Me.List_BootPrw_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List_BootPrw_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.List_BootPrw_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List_BootPrw_Panel.FormattingEnabled = True
        Me.List_BootPrw_Panel.HorizontalScrollbar = True
        Me.List_BootPrw_Panel.IntegralHeight = False
        Me.List_BootPrw_Panel.Location = New System.Drawing.Point(0, 0)
        Me.List_BootPrw_Panel.MultiColumn = True
        Me.List_BootPrw_Panel.Name = "List_BootPrw_Panel"
        Me.List_BootPrw_Panel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List_BootPrw_Panel.Size = New System.Drawing.Size(418, 103)
        Me.List_BootPrw_Panel.TabIndex = 14
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label19)
        Me.Panel16.Controls.Add(Me.Label20)
        Me.Panel16.Controls.Add(Me.txt_BootPrwTexture_Height)
        Me.Panel16.Controls.Add(Me.Label21)
        Me.Panel16.Controls.Add(Me.Label22)
        Me.Panel16.Controls.Add(Me.BootPrw_TextureType)
        Me.Panel16.Controls.Add(Me.txt_BootPrwTexture_Width)
        Me.Panel16.Controls.Add(Me.Label23)
        Me.Panel16.Controls.Add(Me.MenuStrip8)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel16.Location = New System.Drawing.Point(418, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(305, 103)
        Me.Panel16.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(273, 54)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(21, 13)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "PX"
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(273, 32)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(21, 13)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "PX"
        '
        'txt_BootPrwTexture_Height
        '
        Me.txt_BootPrwTexture_Height.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BootPrwTexture_Height.Enabled = False
        Me.txt_BootPrwTexture_Height.Location = New System.Drawing.Point(53, 51)
        Me.txt_BootPrwTexture_Height.Name = "txt_BootPrwTexture_Height"
        Me.txt_BootPrwTexture_Height.ReadOnly = True
        Me.txt_BootPrwTexture_Height.Size = New System.Drawing.Size(214, 20)
        Me.txt_BootPrwTexture_Height.TabIndex = 9
        Me.txt_BootPrwTexture_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(4, 54)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "Height : "
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(3, 79)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 13)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Format :"
        '
        'BootPrw_TextureType
        '
        Me.BootPrw_TextureType.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BootPrw_TextureType.Enabled = False
        Me.BootPrw_TextureType.Location = New System.Drawing.Point(53, 74)
        Me.BootPrw_TextureType.Name = "BootPrw_TextureType"
        Me.BootPrw_TextureType.ReadOnly = True
        Me.BootPrw_TextureType.Size = New System.Drawing.Size(242, 20)
        Me.BootPrw_TextureType.TabIndex = 6
        Me.BootPrw_TextureType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_BootPrwTexture_Width
        '
        Me.txt_BootPrwTexture_Width.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_BootPrwTexture_Width.Enabled = False
        Me.txt_BootPrwTexture_Width.Location = New System.Drawing.Point(53, 28)
        Me.txt_BootPrwTexture_Width.Name = "txt_BootPrwTexture_Width"
        Me.txt_BootPrwTexture_Width.ReadOnly = True
        Me.txt_BootPrwTexture_Width.Size = New System.Drawing.Size(214, 20)
        Me.txt_BootPrwTexture_Width.TabIndex = 3
        Me.txt_BootPrwTexture_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(7, 31)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Width : "
        '
        'MenuStrip8
        '
        Me.MenuStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.MenuStrip8.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip8.Name = "MenuStrip8"
        Me.MenuStrip8.Size = New System.Drawing.Size(303, 24)
        Me.MenuStrip8.TabIndex = 1
        Me.MenuStrip8.Text = "MenuStrip8"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(82, 20)
        Me.ToolStripMenuItem4.Text = "Texture Info"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip4.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_BootPrwStartHDProccess, Me.ToolStripSplitButton2, Me.lblBootPrwSaveData})
        Me.ToolStrip4.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip4.Size = New System.Drawing.Size(723, 37)
        Me.ToolStrip4.TabIndex = 3
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'Btn_BootPrwStartHDProccess
        '
        Me.Btn_BootPrwStartHDProccess.Enabled = False
        Me.Btn_BootPrwStartHDProccess.Image = CType(resources.GetObject("Btn_BootPrwStartHDProccess.Image"), System.Drawing.Image)
        Me.Btn_BootPrwStartHDProccess.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_BootPrwStartHDProccess.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_BootPrwStartHDProccess.Name = "Btn_BootPrwStartHDProccess"
        Me.Btn_BootPrwStartHDProccess.Size = New System.Drawing.Size(101, 34)
        Me.Btn_BootPrwStartHDProccess.Text = "HD Proccess"
        Me.Btn_BootPrwStartHDProccess.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn_BootPrwStartHDProccess.ToolTipText = "Start HD Proccess"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Export_BootPrw_BMP, Me.Btn_Export_BootPrw_JPG, Me.Btn_Export_BootPrw_PNG, Me.Btn_Export_BootPrw_DDS})
        Me.ToolStripSplitButton2.Image = CType(resources.GetObject("ToolStripSplitButton2.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Size = New System.Drawing.Size(80, 34)
        Me.ToolStripSplitButton2.Text = "Export"
        Me.ToolStripSplitButton2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripSplitButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripSplitButton2.ToolTipText = "Export Texture"
        '
        'Btn_Export_BootPrw_BMP
        '
        Me.Btn_Export_BootPrw_BMP.Name = "Btn_Export_BootPrw_BMP"
        Me.Btn_Export_BootPrw_BMP.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_BootPrw_BMP.Text = "Export As BMP"
        '
        'Btn_Export_BootPrw_JPG
        '
        Me.Btn_Export_BootPrw_JPG.Name = "Btn_Export_BootPrw_JPG"
        Me.Btn_Export_BootPrw_JPG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_BootPrw_JPG.Text = "Export As JPG"
        '
        'Btn_Export_BootPrw_PNG
        '
        Me.Btn_Export_BootPrw_PNG.Name = "Btn_Export_BootPrw_PNG"
        Me.Btn_Export_BootPrw_PNG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_BootPrw_PNG.Text = "Export As PNG"
        '
        'Btn_Export_BootPrw_DDS
        '
        Me.Btn_Export_BootPrw_DDS.Name = "Btn_Export_BootPrw_DDS"
        Me.Btn_Export_BootPrw_DDS.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_BootPrw_DDS.Text = "Export As DDS"
        '
        'lblBootPrwSaveData
        '
        Me.lblBootPrwSaveData.ForeColor = System.Drawing.Color.Red
        Me.lblBootPrwSaveData.Name = "lblBootPrwSaveData"
        Me.lblBootPrwSaveData.Size = New System.Drawing.Size(23, 34)
        Me.lblBootPrwSaveData.Text = "No"
        Me.lblBootPrwSaveData.Visible = False
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.GroupBox4)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(0, 27)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(725, 57)
        Me.Panel17.TabIndex = 7
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.BtnOpenBootPrw)
        Me.GroupBox4.Controls.Add(Me.txtBootPrw_Adress)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(711, 45)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Open File"
        '
        'BtnOpenBootPrw
        '
        Me.BtnOpenBootPrw.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOpenBootPrw.Location = New System.Drawing.Point(630, 14)
        Me.BtnOpenBootPrw.Name = "BtnOpenBootPrw"
        Me.BtnOpenBootPrw.Size = New System.Drawing.Size(75, 23)
        Me.BtnOpenBootPrw.TabIndex = 2
        Me.BtnOpenBootPrw.Text = "Open"
        Me.BtnOpenBootPrw.UseVisualStyleBackColor = True
        '
        'txtBootPrw_Adress
        '
        Me.txtBootPrw_Adress.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBootPrw_Adress.Location = New System.Drawing.Point(44, 15)
        Me.txtBootPrw_Adress.Name = "txtBootPrw_Adress"
        Me.txtBootPrw_Adress.ReadOnly = True
        Me.txtBootPrw_Adress.Size = New System.Drawing.Size(580, 20)
        Me.txtBootPrw_Adress.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(6, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Path :"
        '
        'MenuStrip9
        '
        Me.MenuStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem11})
        Me.MenuStrip9.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip9.Name = "MenuStrip9"
        Me.MenuStrip9.Size = New System.Drawing.Size(725, 27)
        Me.MenuStrip9.TabIndex = 0
        Me.MenuStrip9.Text = "MenuStrip9"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(78, 23)
        Me.ToolStripMenuItem11.Text = "File Panel"
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.Split_Glove_Panel)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(733, 658)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Glove"
        '
        'Split_Glove_Panel
        '
        Me.Split_Glove_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_Glove_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_Glove_Panel.Location = New System.Drawing.Point(3, 3)
        Me.Split_Glove_Panel.Name = "Split_Glove_Panel"
        Me.Split_Glove_Panel.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_Glove_Panel.Panel1
        '
        Me.Split_Glove_Panel.Panel1.Controls.Add(Me.Split_GloveTexture_Data)
        Me.Split_Glove_Panel.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_Glove_Panel.Panel2
        '
        Me.Split_Glove_Panel.Panel2.Controls.Add(Me.Panel21)
        Me.Split_Glove_Panel.Panel2.Controls.Add(Me.MenuStrip11)
        Me.Split_Glove_Panel.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_Glove_Panel.Size = New System.Drawing.Size(727, 652)
        Me.Split_Glove_Panel.SplitterDistance = 562
        Me.Split_Glove_Panel.TabIndex = 5
        '
        'Split_GloveTexture_Data
        '
        Me.Split_GloveTexture_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_GloveTexture_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_GloveTexture_Data.Enabled = False
        Me.Split_GloveTexture_Data.Location = New System.Drawing.Point(0, 0)
        Me.Split_GloveTexture_Data.Name = "Split_GloveTexture_Data"
        Me.Split_GloveTexture_Data.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_GloveTexture_Data.Panel1
        '
        Me.Split_GloveTexture_Data.Panel1.Controls.Add(Me.Panel18)
        Me.Split_GloveTexture_Data.Panel1.Controls.Add(Me.Glove_Image_Zoom_Slider)
        Me.Split_GloveTexture_Data.Panel1.Controls.Add(Me.Panel19)
        Me.Split_GloveTexture_Data.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_GloveTexture_Data.Panel2
        '
        Me.Split_GloveTexture_Data.Panel2.Controls.Add(Me.ToolStrip5)
        Me.Split_GloveTexture_Data.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_GloveTexture_Data.Size = New System.Drawing.Size(725, 560)
        Me.Split_GloveTexture_Data.SplitterDistance = 517
        Me.Split_GloveTexture_Data.TabIndex = 0
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.Silver
        Me.Panel18.Controls.Add(Me.TextureBox_5)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(723, 383)
        Me.Panel18.TabIndex = 7
        '
        'TextureBox_5
        '
        Me.TextureBox_5.BackColor = System.Drawing.Color.Transparent
        Me.TextureBox_5.Cursor = System.Windows.Forms.Cursors.Cross
        Me.TextureBox_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextureBox_5.Location = New System.Drawing.Point(0, 0)
        Me.TextureBox_5.Name = "TextureBox_5"
        Me.TextureBox_5.Size = New System.Drawing.Size(723, 383)
        Me.TextureBox_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.TextureBox_5.TabIndex = 9
        Me.TextureBox_5.TabStop = False
        '
        'Glove_Image_Zoom_Slider
        '
        Me.Glove_Image_Zoom_Slider.AutoSize = False
        Me.Glove_Image_Zoom_Slider.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Glove_Image_Zoom_Slider.LargeChange = 1
        Me.Glove_Image_Zoom_Slider.Location = New System.Drawing.Point(0, 383)
        Me.Glove_Image_Zoom_Slider.Maximum = 3
        Me.Glove_Image_Zoom_Slider.Minimum = -3
        Me.Glove_Image_Zoom_Slider.Name = "Glove_Image_Zoom_Slider"
        Me.Glove_Image_Zoom_Slider.Size = New System.Drawing.Size(723, 29)
        Me.Glove_Image_Zoom_Slider.TabIndex = 6
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.White
        Me.Panel19.Controls.Add(Me.List_Glove_Panel)
        Me.Panel19.Controls.Add(Me.Panel20)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel19.Location = New System.Drawing.Point(0, 412)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(723, 103)
        Me.Panel19.TabIndex = 5
        '
        'List_Glove_Panel
        '
        Me.List_Glove_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List_Glove_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.List_Glove_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List_Glove_Panel.FormattingEnabled = True
        Me.List_Glove_Panel.HorizontalScrollbar = True
        Me.List_Glove_Panel.IntegralHeight = False
        Me.List_Glove_Panel.Location = New System.Drawing.Point(0, 0)
        Me.List_Glove_Panel.MultiColumn = True
        Me.List_Glove_Panel.Name = "List_Glove_Panel"
        Me.List_Glove_Panel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List_Glove_Panel.Size = New System.Drawing.Size(418, 103)
        Me.List_Glove_Panel.TabIndex = 14
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label25)
        Me.Panel20.Controls.Add(Me.Label26)
        Me.Panel20.Controls.Add(Me.txt_GloveTexture_Height)
        Me.Panel20.Controls.Add(Me.Label27)
        Me.Panel20.Controls.Add(Me.Label28)
        Me.Panel20.Controls.Add(Me.Glove_TextureType)
        Me.Panel20.Controls.Add(Me.txt_GloveTexture_Width)
        Me.Panel20.Controls.Add(Me.Label29)
        Me.Panel20.Controls.Add(Me.MenuStrip10)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel20.Location = New System.Drawing.Point(418, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(305, 103)
        Me.Panel20.TabIndex = 7
        '
        'Label25
        '
        Me.Label25.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(273, 54)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(21, 13)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "PX"
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(273, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(21, 13)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "PX"
        '
        'txt_GloveTexture_Height
        '
        Me.txt_GloveTexture_Height.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_GloveTexture_Height.Enabled = False
        Me.txt_GloveTexture_Height.Location = New System.Drawing.Point(53, 51)
        Me.txt_GloveTexture_Height.Name = "txt_GloveTexture_Height"
        Me.txt_GloveTexture_Height.ReadOnly = True
        Me.txt_GloveTexture_Height.Size = New System.Drawing.Size(214, 20)
        Me.txt_GloveTexture_Height.TabIndex = 9
        Me.txt_GloveTexture_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(4, 54)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(47, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Height : "
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(3, 77)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(45, 13)
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "Format :"
        '
        'Glove_TextureType
        '
        Me.Glove_TextureType.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Glove_TextureType.Enabled = False
        Me.Glove_TextureType.Location = New System.Drawing.Point(53, 74)
        Me.Glove_TextureType.Name = "Glove_TextureType"
        Me.Glove_TextureType.ReadOnly = True
        Me.Glove_TextureType.Size = New System.Drawing.Size(242, 20)
        Me.Glove_TextureType.TabIndex = 6
        Me.Glove_TextureType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_GloveTexture_Width
        '
        Me.txt_GloveTexture_Width.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_GloveTexture_Width.Enabled = False
        Me.txt_GloveTexture_Width.Location = New System.Drawing.Point(53, 28)
        Me.txt_GloveTexture_Width.Name = "txt_GloveTexture_Width"
        Me.txt_GloveTexture_Width.ReadOnly = True
        Me.txt_GloveTexture_Width.Size = New System.Drawing.Size(214, 20)
        Me.txt_GloveTexture_Width.TabIndex = 3
        Me.txt_GloveTexture_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(7, 31)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(44, 13)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Width : "
        '
        'MenuStrip10
        '
        Me.MenuStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5})
        Me.MenuStrip10.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip10.Name = "MenuStrip10"
        Me.MenuStrip10.Size = New System.Drawing.Size(303, 24)
        Me.MenuStrip10.TabIndex = 1
        Me.MenuStrip10.Text = "MenuStrip10"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(82, 20)
        Me.ToolStripMenuItem5.Text = "Texture Info"
        '
        'ToolStrip5
        '
        Me.ToolStrip5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip5.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_GloveStartHDProccess, Me.ToolStripSplitButton3, Me.lblGloveSaveData})
        Me.ToolStrip5.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip5.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip5.Name = "ToolStrip5"
        Me.ToolStrip5.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip5.Size = New System.Drawing.Size(723, 37)
        Me.ToolStrip5.TabIndex = 3
        Me.ToolStrip5.Text = "ToolStrip5"
        '
        'Btn_GloveStartHDProccess
        '
        Me.Btn_GloveStartHDProccess.Enabled = False
        Me.Btn_GloveStartHDProccess.Image = CType(resources.GetObject("Btn_GloveStartHDProccess.Image"), System.Drawing.Image)
        Me.Btn_GloveStartHDProccess.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_GloveStartHDProccess.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_GloveStartHDProccess.Name = "Btn_GloveStartHDProccess"
        Me.Btn_GloveStartHDProccess.Size = New System.Drawing.Size(101, 34)
        Me.Btn_GloveStartHDProccess.Text = "HD Proccess"
        Me.Btn_GloveStartHDProccess.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn_GloveStartHDProccess.ToolTipText = "Start HD Proccess"
        '
        'ToolStripSplitButton3
        '
        Me.ToolStripSplitButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Export_Glove_BMP, Me.Btn_Export_Glove_JPG, Me.Btn_Export_Glove_PNG, Me.Btn_Export_Glove_DDS})
        Me.ToolStripSplitButton3.Image = CType(resources.GetObject("ToolStripSplitButton3.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton3.Name = "ToolStripSplitButton3"
        Me.ToolStripSplitButton3.Size = New System.Drawing.Size(80, 34)
        Me.ToolStripSplitButton3.Text = "Export"
        Me.ToolStripSplitButton3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripSplitButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripSplitButton3.ToolTipText = "Export Texture"
        '
        'Btn_Export_Glove_BMP
        '
        Me.Btn_Export_Glove_BMP.Name = "Btn_Export_Glove_BMP"
        Me.Btn_Export_Glove_BMP.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Glove_BMP.Text = "Export As BMP"
        '
        'Btn_Export_Glove_JPG
        '
        Me.Btn_Export_Glove_JPG.Name = "Btn_Export_Glove_JPG"
        Me.Btn_Export_Glove_JPG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Glove_JPG.Text = "Export As JPG"
        '
        'Btn_Export_Glove_PNG
        '
        Me.Btn_Export_Glove_PNG.Name = "Btn_Export_Glove_PNG"
        Me.Btn_Export_Glove_PNG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Glove_PNG.Text = "Export As PNG"
        '
        'Btn_Export_Glove_DDS
        '
        Me.Btn_Export_Glove_DDS.Name = "Btn_Export_Glove_DDS"
        Me.Btn_Export_Glove_DDS.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Glove_DDS.Text = "Export As DDS"
        '
        'lblGloveSaveData
        '
        Me.lblGloveSaveData.ForeColor = System.Drawing.Color.Red
        Me.lblGloveSaveData.Name = "lblGloveSaveData"
        Me.lblGloveSaveData.Size = New System.Drawing.Size(23, 34)
        Me.lblGloveSaveData.Text = "No"
        Me.lblGloveSaveData.Visible = False
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.GroupBox5)
        Me.Panel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel21.Location = New System.Drawing.Point(0, 27)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(725, 57)
        Me.Panel21.TabIndex = 7
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.BtnOpenGlove)
        Me.GroupBox5.Controls.Add(Me.txtGlove_Adress)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(711, 45)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Open File"
        '
        'BtnOpenGlove
        '
        Me.BtnOpenGlove.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOpenGlove.Location = New System.Drawing.Point(630, 14)
        Me.BtnOpenGlove.Name = "BtnOpenGlove"
        Me.BtnOpenGlove.Size = New System.Drawing.Size(75, 23)
        Me.BtnOpenGlove.TabIndex = 2
        Me.BtnOpenGlove.Text = "Open"
        Me.BtnOpenGlove.UseVisualStyleBackColor = True
        '
        'txtGlove_Adress
        '
        Me.txtGlove_Adress.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGlove_Adress.Location = New System.Drawing.Point(44, 15)
        Me.txtGlove_Adress.Name = "txtGlove_Adress"
        Me.txtGlove_Adress.ReadOnly = True
        Me.txtGlove_Adress.Size = New System.Drawing.Size(580, 20)
        Me.txtGlove_Adress.TabIndex = 1
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(6, 18)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Path :"
        '
        'MenuStrip11
        '
        Me.MenuStrip11.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13})
        Me.MenuStrip11.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip11.Name = "MenuStrip11"
        Me.MenuStrip11.Size = New System.Drawing.Size(725, 27)
        Me.MenuStrip11.TabIndex = 0
        Me.MenuStrip11.Text = "MenuStrip11"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(78, 23)
        Me.ToolStripMenuItem13.Text = "File Panel"
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.Split_Truf_Panel)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(733, 658)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Truf"
        '
        'Split_Truf_Panel
        '
        Me.Split_Truf_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_Truf_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_Truf_Panel.Location = New System.Drawing.Point(3, 3)
        Me.Split_Truf_Panel.Name = "Split_Truf_Panel"
        Me.Split_Truf_Panel.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_Truf_Panel.Panel1
        '
        Me.Split_Truf_Panel.Panel1.Controls.Add(Me.Split_TrufTexture_Data)
        Me.Split_Truf_Panel.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_Truf_Panel.Panel2
        '
        Me.Split_Truf_Panel.Panel2.Controls.Add(Me.Panel25)
        Me.Split_Truf_Panel.Panel2.Controls.Add(Me.MenuStrip13)
        Me.Split_Truf_Panel.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_Truf_Panel.Size = New System.Drawing.Size(727, 652)
        Me.Split_Truf_Panel.SplitterDistance = 562
        Me.Split_Truf_Panel.TabIndex = 7
        '
        'Split_TrufTexture_Data
        '
        Me.Split_TrufTexture_Data.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Split_TrufTexture_Data.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split_TrufTexture_Data.Enabled = False
        Me.Split_TrufTexture_Data.Location = New System.Drawing.Point(0, 0)
        Me.Split_TrufTexture_Data.Name = "Split_TrufTexture_Data"
        Me.Split_TrufTexture_Data.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'Split_TrufTexture_Data.Panel1
        '
        Me.Split_TrufTexture_Data.Panel1.Controls.Add(Me.Panel22)
        Me.Split_TrufTexture_Data.Panel1.Controls.Add(Me.Truf_Image_Zoom_Slider)
        Me.Split_TrufTexture_Data.Panel1.Controls.Add(Me.Panel23)
        Me.Split_TrufTexture_Data.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'Split_TrufTexture_Data.Panel2
        '
        Me.Split_TrufTexture_Data.Panel2.Controls.Add(Me.ToolStrip6)
        Me.Split_TrufTexture_Data.Panel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Split_TrufTexture_Data.Size = New System.Drawing.Size(725, 560)
        Me.Split_TrufTexture_Data.SplitterDistance = 517
        Me.Split_TrufTexture_Data.TabIndex = 0
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.Silver
        Me.Panel22.Controls.Add(Me.TextureBox_6)
        Me.Panel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel22.Location = New System.Drawing.Point(0, 0)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(723, 383)
        Me.Panel22.TabIndex = 7
        '
        'TextureBox_6
        '
        Me.TextureBox_6.BackColor = System.Drawing.Color.Transparent
        Me.TextureBox_6.Cursor = System.Windows.Forms.Cursors.Cross
        Me.TextureBox_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextureBox_6.Location = New System.Drawing.Point(0, 0)
        Me.TextureBox_6.Name = "TextureBox_6"
        Me.TextureBox_6.Size = New System.Drawing.Size(723, 383)
        Me.TextureBox_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.TextureBox_6.TabIndex = 9
        Me.TextureBox_6.TabStop = False
        '
        'Truf_Image_Zoom_Slider
        '
        Me.Truf_Image_Zoom_Slider.AutoSize = False
        Me.Truf_Image_Zoom_Slider.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Truf_Image_Zoom_Slider.LargeChange = 1
        Me.Truf_Image_Zoom_Slider.Location = New System.Drawing.Point(0, 383)
        Me.Truf_Image_Zoom_Slider.Maximum = 3
        Me.Truf_Image_Zoom_Slider.Minimum = -3
        Me.Truf_Image_Zoom_Slider.Name = "Truf_Image_Zoom_Slider"
        Me.Truf_Image_Zoom_Slider.Size = New System.Drawing.Size(723, 29)
        Me.Truf_Image_Zoom_Slider.TabIndex = 6
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.White
        Me.Panel23.Controls.Add(Me.List_Truf_Panel)
        Me.Panel23.Controls.Add(Me.Panel24)
        Me.Panel23.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel23.Location = New System.Drawing.Point(0, 412)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(723, 103)
        Me.Panel23.TabIndex = 5
        '
        'List_Truf_Panel
        '
        Me.List_Truf_Panel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.List_Truf_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.List_Truf_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List_Truf_Panel.FormattingEnabled = True
        Me.List_Truf_Panel.HorizontalScrollbar = True
        Me.List_Truf_Panel.IntegralHeight = False
        Me.List_Truf_Panel.Location = New System.Drawing.Point(0, 0)
        Me.List_Truf_Panel.MultiColumn = True
        Me.List_Truf_Panel.Name = "List_Truf_Panel"
        Me.List_Truf_Panel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List_Truf_Panel.Size = New System.Drawing.Size(418, 103)
        Me.List_Truf_Panel.TabIndex = 14
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label31)
        Me.Panel24.Controls.Add(Me.Label32)
        Me.Panel24.Controls.Add(Me.txt_TrufTexture_Height)
        Me.Panel24.Controls.Add(Me.Label33)
        Me.Panel24.Controls.Add(Me.Label34)
        Me.Panel24.Controls.Add(Me.Truf_TextureType)
        Me.Panel24.Controls.Add(Me.txt_TrufTexture_Width)
        Me.Panel24.Controls.Add(Me.Label35)
        Me.Panel24.Controls.Add(Me.MenuStrip12)
        Me.Panel24.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel24.Location = New System.Drawing.Point(418, 0)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(305, 103)
        Me.Panel24.TabIndex = 7
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(273, 54)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(21, 13)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "PX"
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(273, 32)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(21, 13)
        Me.Label32.TabIndex = 10
        Me.Label32.Text = "PX"
        '
        'txt_TrufTexture_Height
        '
        Me.txt_TrufTexture_Height.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TrufTexture_Height.Enabled = False
        Me.txt_TrufTexture_Height.Location = New System.Drawing.Point(53, 51)
        Me.txt_TrufTexture_Height.Name = "txt_TrufTexture_Height"
        Me.txt_TrufTexture_Height.ReadOnly = True
        Me.txt_TrufTexture_Height.Size = New System.Drawing.Size(214, 20)
        Me.txt_TrufTexture_Height.TabIndex = 9
        Me.txt_TrufTexture_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 54)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 13)
        Me.Label33.TabIndex = 8
        Me.Label33.Text = "Height : "
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(3, 77)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(45, 13)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "Format :"
        '
        'Truf_TextureType
        '
        Me.Truf_TextureType.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Truf_TextureType.Enabled = False
        Me.Truf_TextureType.Location = New System.Drawing.Point(53, 74)
        Me.Truf_TextureType.Name = "Truf_TextureType"
        Me.Truf_TextureType.ReadOnly = True
        Me.Truf_TextureType.Size = New System.Drawing.Size(242, 20)
        Me.Truf_TextureType.TabIndex = 6
        Me.Truf_TextureType.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt_TrufTexture_Width
        '
        Me.txt_TrufTexture_Width.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_TrufTexture_Width.Enabled = False
        Me.txt_TrufTexture_Width.Location = New System.Drawing.Point(53, 28)
        Me.txt_TrufTexture_Width.Name = "txt_TrufTexture_Width"
        Me.txt_TrufTexture_Width.ReadOnly = True
        Me.txt_TrufTexture_Width.Size = New System.Drawing.Size(214, 20)
        Me.txt_TrufTexture_Width.TabIndex = 3
        Me.txt_TrufTexture_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(7, 31)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(44, 13)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "Width : "
        '
        'MenuStrip12
        '
        Me.MenuStrip12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6})
        Me.MenuStrip12.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip12.Name = "MenuStrip12"
        Me.MenuStrip12.Size = New System.Drawing.Size(303, 24)
        Me.MenuStrip12.TabIndex = 1
        Me.MenuStrip12.Text = "MenuStrip12"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(82, 20)
        Me.ToolStripMenuItem6.Text = "Texture Info"
        '
        'ToolStrip6
        '
        Me.ToolStrip6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ToolStrip6.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_TrufStartHDProccess, Me.ToolStripSplitButton4, Me.lblTrufSaveData})
        Me.ToolStrip6.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.ToolStrip6.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip6.Name = "ToolStrip6"
        Me.ToolStrip6.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip6.Size = New System.Drawing.Size(723, 37)
        Me.ToolStrip6.TabIndex = 3
        Me.ToolStrip6.Text = "ToolStrip6"
        '
        'Btn_TrufStartHDProccess
        '
        Me.Btn_TrufStartHDProccess.Enabled = False
        Me.Btn_TrufStartHDProccess.Image = CType(resources.GetObject("Btn_TrufStartHDProccess.Image"), System.Drawing.Image)
        Me.Btn_TrufStartHDProccess.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Btn_TrufStartHDProccess.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Btn_TrufStartHDProccess.Name = "Btn_TrufStartHDProccess"
        Me.Btn_TrufStartHDProccess.Size = New System.Drawing.Size(101, 34)
        Me.Btn_TrufStartHDProccess.Text = "HD Proccess"
        Me.Btn_TrufStartHDProccess.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Btn_TrufStartHDProccess.ToolTipText = "Start HD Proccess"
        '
        'ToolStripSplitButton4
        '
        Me.ToolStripSplitButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Btn_Export_Truf_BMP, Me.Btn_Export_Truf_JPG, Me.Btn_Export_Truf_PNG, Me.Btn_Export_Truf_DDS})
        Me.ToolStripSplitButton4.Image = CType(resources.GetObject("ToolStripSplitButton4.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripSplitButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton4.Name = "ToolStripSplitButton4"
        Me.ToolStripSplitButton4.Size = New System.Drawing.Size(80, 34)
        Me.ToolStripSplitButton4.Text = "Export"
        Me.ToolStripSplitButton4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripSplitButton4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.ToolStripSplitButton4.ToolTipText = "Export Texture"
        '
        'Btn_Export_Truf_BMP
        '
        Me.Btn_Export_Truf_BMP.Name = "Btn_Export_Truf_BMP"
        Me.Btn_Export_Truf_BMP.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Truf_BMP.Text = "Export As BMP"
        '
        'Btn_Export_Truf_JPG
        '
        Me.Btn_Export_Truf_JPG.Name = "Btn_Export_Truf_JPG"
        Me.Btn_Export_Truf_JPG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Truf_JPG.Text = "Export As JPG"
        '
        'Btn_Export_Truf_PNG
        '
        Me.Btn_Export_Truf_PNG.Name = "Btn_Export_Truf_PNG"
        Me.Btn_Export_Truf_PNG.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Truf_PNG.Text = "Export As PNG"
        '
        'Btn_Export_Truf_DDS
        '
        Me.Btn_Export_Truf_DDS.Name = "Btn_Export_Truf_DDS"
        Me.Btn_Export_Truf_DDS.Size = New System.Drawing.Size(151, 22)
        Me.Btn_Export_Truf_DDS.Text = "Export As DDS"
        '
        'lblTrufSaveData
        '
        Me.lblTrufSaveData.ForeColor = System.Drawing.Color.Red
        Me.lblTrufSaveData.Name = "lblTrufSaveData"
        Me.lblTrufSaveData.Size = New System.Drawing.Size(23, 34)
        Me.lblTrufSaveData.Text = "No"
        Me.lblTrufSaveData.Visible = False
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.GroupBox6)
        Me.Panel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel25.Location = New System.Drawing.Point(0, 27)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(725, 57)
        Me.Panel25.TabIndex = 7
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.BtnOpenTruf)
        Me.GroupBox6.Controls.Add(Me.txtTruf_Adress)
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(711, 45)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Open File"
        '
        'BtnOpenTruf
        '
        Me.BtnOpenTruf.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.BtnOpenTruf.Location = New System.Drawing.Point(630, 14)
        Me.BtnOpenTruf.Name = "BtnOpenTruf"
        Me.BtnOpenTruf.Size = New System.Drawing.Size(75, 23)
        Me.BtnOpenTruf.TabIndex = 2
        Me.BtnOpenTruf.Text = "Open"
        Me.BtnOpenTruf.UseVisualStyleBackColor = True
        '
        'txtTruf_Adress
        '
        Me.txtTruf_Adress.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTruf_Adress.Location = New System.Drawing.Point(44, 15)
        Me.txtTruf_Adress.Name = "txtTruf_Adress"
        Me.txtTruf_Adress.ReadOnly = True
        Me.txtTruf_Adress.Size = New System.Drawing.Size(580, 20)
        Me.txtTruf_Adress.TabIndex = 1
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(35, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "Path :"
        '
        'MenuStrip13
        '
        Me.MenuStrip13.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7})
        Me.MenuStrip13.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip13.Name = "MenuStrip13"
        Me.MenuStrip13.Size = New System.Drawing.Size(725, 27)
        Me.MenuStrip13.TabIndex = 0
        Me.MenuStrip13.Text = "MenuStrip13"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(78, 23)
        Me.ToolStripMenuItem7.Text = "File Panel"
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "HD Studio 12"
        '
        'Notify
        '
        Me.Notify.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.Notify.BalloonTipTitle = "HD Studio 12"
        Me.Notify.Icon = CType(resources.GetObject("Notify.Icon"), System.Drawing.Icon)
        Me.Notify.Text = "HD Studio 12"
        Me.Notify.Visible = True
        '
        'Label37
        '
        Me.Label37.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Enabled = False
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label37.Location = New System.Drawing.Point(684, 713)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(39, 13)
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "v1.01"
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label38.Location = New System.Drawing.Point(451, 5)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(290, 14)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "All Right Reserved For LanreLin ™ - 2011-2012 ©"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(741, 730)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(757, 768)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HD Studio 12"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Split_FaceHair_Panel.Panel1.ResumeLayout(False)
        Me.Split_FaceHair_Panel.Panel2.ResumeLayout(False)
        Me.Split_FaceHair_Panel.Panel2.PerformLayout()
        CType(Me.Split_FaceHair_Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_FaceHair_Panel.ResumeLayout(False)
        Me.Split_FaceTexture_Data.Panel1.ResumeLayout(False)
        Me.Split_FaceTexture_Data.Panel2.ResumeLayout(False)
        Me.Split_FaceTexture_Data.Panel2.PerformLayout()
        CType(Me.Split_FaceTexture_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_FaceTexture_Data.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.TextureBox_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Face_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.MenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.Split_Ball_Panel.Panel1.ResumeLayout(False)
        Me.Split_Ball_Panel.Panel2.ResumeLayout(False)
        Me.Split_Ball_Panel.Panel2.PerformLayout()
        CType(Me.Split_Ball_Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_Ball_Panel.ResumeLayout(False)
        Me.Split_BallTexture_Data.Panel1.ResumeLayout(False)
        Me.Split_BallTexture_Data.Panel2.ResumeLayout(False)
        Me.Split_BallTexture_Data.Panel2.PerformLayout()
        CType(Me.Split_BallTexture_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_BallTexture_Data.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.TextureBox_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ball_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.MenuStrip4.ResumeLayout(False)
        Me.MenuStrip4.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.MenuStrip5.ResumeLayout(False)
        Me.MenuStrip5.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.Split_Boot_Panel.Panel1.ResumeLayout(False)
        Me.Split_Boot_Panel.Panel2.ResumeLayout(False)
        Me.Split_Boot_Panel.Panel2.PerformLayout()
        CType(Me.Split_Boot_Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_Boot_Panel.ResumeLayout(False)
        Me.Split_BootTexture_Data.Panel1.ResumeLayout(False)
        Me.Split_BootTexture_Data.Panel2.ResumeLayout(False)
        Me.Split_BootTexture_Data.Panel2.PerformLayout()
        CType(Me.Split_BootTexture_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_BootTexture_Data.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        CType(Me.TextureBox_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Boot_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.MenuStrip6.ResumeLayout(False)
        Me.MenuStrip6.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.MenuStrip7.ResumeLayout(False)
        Me.MenuStrip7.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.Split_BootPrw_Panel.Panel1.ResumeLayout(False)
        Me.Split_BootPrw_Panel.Panel2.ResumeLayout(False)
        Me.Split_BootPrw_Panel.Panel2.PerformLayout()
        CType(Me.Split_BootPrw_Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_BootPrw_Panel.ResumeLayout(False)
        Me.Split_BootPrwTexture_Data.Panel1.ResumeLayout(False)
        Me.Split_BootPrwTexture_Data.Panel2.ResumeLayout(False)
        Me.Split_BootPrwTexture_Data.Panel2.PerformLayout()
        CType(Me.Split_BootPrwTexture_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_BootPrwTexture_Data.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        CType(Me.TextureBox_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BootPrw_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.MenuStrip8.ResumeLayout(False)
        Me.MenuStrip8.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.MenuStrip9.ResumeLayout(False)
        Me.MenuStrip9.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Split_Glove_Panel.Panel1.ResumeLayout(False)
        Me.Split_Glove_Panel.Panel2.ResumeLayout(False)
        Me.Split_Glove_Panel.Panel2.PerformLayout()
        CType(Me.Split_Glove_Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_Glove_Panel.ResumeLayout(False)
        Me.Split_GloveTexture_Data.Panel1.ResumeLayout(False)
        Me.Split_GloveTexture_Data.Panel2.ResumeLayout(False)
        Me.Split_GloveTexture_Data.Panel2.PerformLayout()
        CType(Me.Split_GloveTexture_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_GloveTexture_Data.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        CType(Me.TextureBox_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Glove_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.MenuStrip10.ResumeLayout(False)
        Me.MenuStrip10.PerformLayout()
        Me.ToolStrip5.ResumeLayout(False)
        Me.ToolStrip5.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.MenuStrip11.ResumeLayout(False)
        Me.MenuStrip11.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.Split_Truf_Panel.Panel1.ResumeLayout(False)
        Me.Split_Truf_Panel.Panel2.ResumeLayout(False)
        Me.Split_Truf_Panel.Panel2.PerformLayout()
        CType(Me.Split_Truf_Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_Truf_Panel.ResumeLayout(False)
        Me.Split_TrufTexture_Data.Panel1.ResumeLayout(False)
        Me.Split_TrufTexture_Data.Panel2.ResumeLayout(False)
        Me.Split_TrufTexture_Data.Panel2.PerformLayout()
        CType(Me.Split_TrufTexture_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split_TrufTexture_Data.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        CType(Me.TextureBox_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Truf_Image_Zoom_Slider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel23.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.MenuStrip12.ResumeLayout(False)
        Me.MenuStrip12.PerformLayout()
        Me.ToolStrip6.ResumeLayout(False)
        Me.ToolStrip6.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.MenuStrip13.ResumeLayout(False)
        Me.MenuStrip13.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
