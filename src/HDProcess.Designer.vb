<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HDProcess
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HDProcess))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_Height = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_Width = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Btn_StartHDProccess = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Bump_Set_Show = New System.Windows.Forms.RadioButton()
        Me.HTexture_Set_Show_Mode = New System.Windows.Forms.RadioButton()
        Me.Texture_Set_Show = New System.Windows.Forms.RadioButton()
        Me.Bump_Set_Show_Mode = New System.Windows.Forms.RadioButton()
        Me.HTexture_Set_Show = New System.Windows.Forms.RadioButton()
        Me.Texture_Set_Show_Mode = New System.Windows.Forms.RadioButton()
        Me.Data = New System.Windows.Forms.TextBox()
        Me.pic1 = New System.Windows.Forms.PictureBox()
        Me.pic2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Truf_box = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Truf_DataBox = New System.Windows.Forms.ComboBox()
        Me.Face_box = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Face_DataBox = New System.Windows.Forms.ComboBox()
        Me.Hair_box = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Hair_DataBox = New System.Windows.Forms.ComboBox()
        Me.Ball_box = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Ball_DataBox = New System.Windows.Forms.ComboBox()
        Me.Boot_box = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Boot_DataBox = New System.Windows.Forms.ComboBox()
        Me.Bootperview_box = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Bootperview_DataBox = New System.Windows.Forms.ComboBox()
        Me.Glove_box = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Glove_DataBox = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.HTextureMode = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.btn_OpenHTextureMode1 = New System.Windows.Forms.Button()
        Me.HTexture = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Btn_OpenHTexture = New System.Windows.Forms.Button()
        Me.BumpMode = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.btn_OpenBumpMode1 = New System.Windows.Forms.Button()
        Me.TextureMode = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Btn_OpenTextureMode1 = New System.Windows.Forms.Button()
        Me.Bump = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.btn_OpenBump = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btn_OpenTexture = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Truf_box.SuspendLayout()
        Me.Face_box.SuspendLayout()
        Me.Hair_box.SuspendLayout()
        Me.Ball_box.SuspendLayout()
        Me.Boot_box.SuspendLayout()
        Me.Bootperview_box.SuspendLayout()
        Me.Glove_box.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.HTextureMode.SuspendLayout()
        Me.HTexture.SuspendLayout()
        Me.BumpMode.SuspendLayout()
        Me.TextureMode.SuspendLayout()
        Me.Bump.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ProgressBar1
        '
        resources.ApplyResources(Me.ProgressBar1, "ProgressBar1")
        Me.ProgressBar1.MarqueeAnimationSpeed = 20
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.SplitContainer2)
        Me.Panel3.Controls.Add(Me.SplitContainer1)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.btn_Close)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Btn_StartHDProccess)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Bump_Set_Show)
        Me.SplitContainer2.Panel1.Controls.Add(Me.HTexture_Set_Show_Mode)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Texture_Set_Show)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Bump_Set_Show_Mode)
        Me.SplitContainer2.Panel1.Controls.Add(Me.HTexture_Set_Show)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Texture_Set_Show_Mode)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Data)
        Me.SplitContainer2.Panel2.Controls.Add(Me.pic1)
        Me.SplitContainer2.Panel2.Controls.Add(Me.pic2)
        Me.SplitContainer2.Panel2.Controls.Add(Me.PictureBox1)
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txt_Height)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txt_Width)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Name = "Label15"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'txt_Height
        '
        resources.ApplyResources(Me.txt_Height, "txt_Height")
        Me.txt_Height.Name = "txt_Height"
        Me.txt_Height.ReadOnly = True
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'txt_Width
        '
        resources.ApplyResources(Me.txt_Width, "txt_Width")
        Me.txt_Width.Name = "txt_Width"
        Me.txt_Width.ReadOnly = True
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Name = "Label18"
        '
        'btn_Close
        '
        resources.ApplyResources(Me.btn_Close, "btn_Close")
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Btn_StartHDProccess
        '
        resources.ApplyResources(Me.Btn_StartHDProccess, "Btn_StartHDProccess")
        Me.Btn_StartHDProccess.Name = "Btn_StartHDProccess"
        Me.Btn_StartHDProccess.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.Controls.Add(Me.Label14)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Name = "Label14"
        '
        'Bump_Set_Show
        '
        resources.ApplyResources(Me.Bump_Set_Show, "Bump_Set_Show")
        Me.Bump_Set_Show.Name = "Bump_Set_Show"
        Me.Bump_Set_Show.TabStop = True
        Me.Bump_Set_Show.UseVisualStyleBackColor = True
        '
        'HTexture_Set_Show_Mode
        '
        resources.ApplyResources(Me.HTexture_Set_Show_Mode, "HTexture_Set_Show_Mode")
        Me.HTexture_Set_Show_Mode.Name = "HTexture_Set_Show_Mode"
        Me.HTexture_Set_Show_Mode.TabStop = True
        Me.HTexture_Set_Show_Mode.UseVisualStyleBackColor = True
        '
        'Texture_Set_Show
        '
        resources.ApplyResources(Me.Texture_Set_Show, "Texture_Set_Show")
        Me.Texture_Set_Show.Name = "Texture_Set_Show"
        Me.Texture_Set_Show.TabStop = True
        Me.Texture_Set_Show.UseVisualStyleBackColor = True
        '
        'Bump_Set_Show_Mode
        '
        resources.ApplyResources(Me.Bump_Set_Show_Mode, "Bump_Set_Show_Mode")
        Me.Bump_Set_Show_Mode.Name = "Bump_Set_Show_Mode"
        Me.Bump_Set_Show_Mode.TabStop = True
        Me.Bump_Set_Show_Mode.UseVisualStyleBackColor = True
        '
        'HTexture_Set_Show
        '
        resources.ApplyResources(Me.HTexture_Set_Show, "HTexture_Set_Show")
        Me.HTexture_Set_Show.Name = "HTexture_Set_Show"
        Me.HTexture_Set_Show.TabStop = True
        Me.HTexture_Set_Show.UseVisualStyleBackColor = True
        '
        'Texture_Set_Show_Mode
        '
        resources.ApplyResources(Me.Texture_Set_Show_Mode, "Texture_Set_Show_Mode")
        Me.Texture_Set_Show_Mode.Name = "Texture_Set_Show_Mode"
        Me.Texture_Set_Show_Mode.TabStop = True
        Me.Texture_Set_Show_Mode.UseVisualStyleBackColor = True
        '
        'Data
        '
        resources.ApplyResources(Me.Data, "Data")
        Me.Data.Name = "Data"
        '
        'pic1
        '
        resources.ApplyResources(Me.pic1, "pic1")
        Me.pic1.Name = "pic1"
        Me.pic1.TabStop = False
        '
        'pic2
        '
        resources.ApplyResources(Me.pic2, "pic2")
        Me.pic2.Name = "pic2"
        Me.pic2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Truf_box)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Face_box)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Hair_box)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Ball_box)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Boot_box)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Bootperview_box)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Glove_box)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox1)
        '
        'Truf_box
        '
        resources.ApplyResources(Me.Truf_box, "Truf_box")
        Me.Truf_box.Controls.Add(Me.Label8)
        Me.Truf_box.Controls.Add(Me.Truf_DataBox)
        Me.Truf_box.Name = "Truf_box"
        Me.Truf_box.TabStop = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Truf_DataBox
        '
        resources.ApplyResources(Me.Truf_DataBox, "Truf_DataBox")
        Me.Truf_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Truf_DataBox.FormattingEnabled = True
        Me.Truf_DataBox.Items.AddRange(New Object() {resources.GetString("Truf_DataBox.Items")})
        Me.Truf_DataBox.Name = "Truf_DataBox"
        '
        'Face_box
        '
        resources.ApplyResources(Me.Face_box, "Face_box")
        Me.Face_box.Controls.Add(Me.Label2)
        Me.Face_box.Controls.Add(Me.Face_DataBox)
        Me.Face_box.Name = "Face_box"
        Me.Face_box.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Face_DataBox
        '
        resources.ApplyResources(Me.Face_DataBox, "Face_DataBox")
        Me.Face_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Face_DataBox.FormattingEnabled = True
        Me.Face_DataBox.Items.AddRange(New Object() {resources.GetString("Face_DataBox.Items"), resources.GetString("Face_DataBox.Items1"), resources.GetString("Face_DataBox.Items2"), resources.GetString("Face_DataBox.Items3"), resources.GetString("Face_DataBox.Items4")})
        Me.Face_DataBox.Name = "Face_DataBox"
        '
        'Hair_box
        '
        resources.ApplyResources(Me.Hair_box, "Hair_box")
        Me.Hair_box.Controls.Add(Me.Label3)
        Me.Hair_box.Controls.Add(Me.Hair_DataBox)
        Me.Hair_box.Name = "Hair_box"
        Me.Hair_box.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Hair_DataBox
        '
        resources.ApplyResources(Me.Hair_DataBox, "Hair_DataBox")
        Me.Hair_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Hair_DataBox.FormattingEnabled = True
        Me.Hair_DataBox.Items.AddRange(New Object() {resources.GetString("Hair_DataBox.Items"), resources.GetString("Hair_DataBox.Items1"), resources.GetString("Hair_DataBox.Items2"), resources.GetString("Hair_DataBox.Items3")})
        Me.Hair_DataBox.Name = "Hair_DataBox"
        '
        'Ball_box
        '
        resources.ApplyResources(Me.Ball_box, "Ball_box")
        Me.Ball_box.Controls.Add(Me.Label4)
        Me.Ball_box.Controls.Add(Me.Ball_DataBox)
        Me.Ball_box.Name = "Ball_box"
        Me.Ball_box.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Ball_DataBox
        '
        resources.ApplyResources(Me.Ball_DataBox, "Ball_DataBox")
        Me.Ball_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Ball_DataBox.FormattingEnabled = True
        Me.Ball_DataBox.Items.AddRange(New Object() {resources.GetString("Ball_DataBox.Items"), resources.GetString("Ball_DataBox.Items1"), resources.GetString("Ball_DataBox.Items2"), resources.GetString("Ball_DataBox.Items3")})
        Me.Ball_DataBox.Name = "Ball_DataBox"
        '
        'Boot_box
        '
        resources.ApplyResources(Me.Boot_box, "Boot_box")
        Me.Boot_box.Controls.Add(Me.Label5)
        Me.Boot_box.Controls.Add(Me.Boot_DataBox)
        Me.Boot_box.Name = "Boot_box"
        Me.Boot_box.TabStop = False
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Boot_DataBox
        '
        resources.ApplyResources(Me.Boot_DataBox, "Boot_DataBox")
        Me.Boot_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Boot_DataBox.FormattingEnabled = True
        Me.Boot_DataBox.Items.AddRange(New Object() {resources.GetString("Boot_DataBox.Items"), resources.GetString("Boot_DataBox.Items1"), resources.GetString("Boot_DataBox.Items2"), resources.GetString("Boot_DataBox.Items3")})
        Me.Boot_DataBox.Name = "Boot_DataBox"
        '
        'Bootperview_box
        '
        resources.ApplyResources(Me.Bootperview_box, "Bootperview_box")
        Me.Bootperview_box.Controls.Add(Me.Label6)
        Me.Bootperview_box.Controls.Add(Me.Bootperview_DataBox)
        Me.Bootperview_box.Name = "Bootperview_box"
        Me.Bootperview_box.TabStop = False
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Bootperview_DataBox
        '
        resources.ApplyResources(Me.Bootperview_DataBox, "Bootperview_DataBox")
        Me.Bootperview_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Bootperview_DataBox.FormattingEnabled = True
        Me.Bootperview_DataBox.Items.AddRange(New Object() {resources.GetString("Bootperview_DataBox.Items"), resources.GetString("Bootperview_DataBox.Items1"), resources.GetString("Bootperview_DataBox.Items2"), resources.GetString("Bootperview_DataBox.Items3")})
        Me.Bootperview_DataBox.Name = "Bootperview_DataBox"
        '
        'Glove_box
        '
        resources.ApplyResources(Me.Glove_box, "Glove_box")
        Me.Glove_box.Controls.Add(Me.Label7)
        Me.Glove_box.Controls.Add(Me.Glove_DataBox)
        Me.Glove_box.Name = "Glove_box"
        Me.Glove_box.TabStop = False
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Glove_DataBox
        '
        resources.ApplyResources(Me.Glove_DataBox, "Glove_DataBox")
        Me.Glove_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Glove_DataBox.FormattingEnabled = True
        Me.Glove_DataBox.Items.AddRange(New Object() {resources.GetString("Glove_DataBox.Items"), resources.GetString("Glove_DataBox.Items1"), resources.GetString("Glove_DataBox.Items2"), resources.GetString("Glove_DataBox.Items3")})
        Me.Glove_DataBox.Name = "Glove_DataBox"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.HTextureMode)
        Me.GroupBox1.Controls.Add(Me.HTexture)
        Me.GroupBox1.Controls.Add(Me.BumpMode)
        Me.GroupBox1.Controls.Add(Me.TextureMode)
        Me.GroupBox1.Controls.Add(Me.Bump)
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Controls.Add(Me.btn_OpenTexture)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'HTextureMode
        '
        resources.ApplyResources(Me.HTextureMode, "HTextureMode")
        Me.HTextureMode.Controls.Add(Me.Label13)
        Me.HTextureMode.Controls.Add(Me.TextBox6)
        Me.HTextureMode.Controls.Add(Me.btn_OpenHTextureMode1)
        Me.HTextureMode.Name = "HTextureMode"
        Me.HTextureMode.TabStop = False
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'TextBox6
        '
        resources.ApplyResources(Me.TextBox6, "TextBox6")
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        '
        'btn_OpenHTextureMode1
        '
        resources.ApplyResources(Me.btn_OpenHTextureMode1, "btn_OpenHTextureMode1")
        Me.btn_OpenHTextureMode1.Name = "btn_OpenHTextureMode1"
        Me.btn_OpenHTextureMode1.UseVisualStyleBackColor = True
        '
        'HTexture
        '
        resources.ApplyResources(Me.HTexture, "HTexture")
        Me.HTexture.Controls.Add(Me.Label10)
        Me.HTexture.Controls.Add(Me.TextBox3)
        Me.HTexture.Controls.Add(Me.Btn_OpenHTexture)
        Me.HTexture.Name = "HTexture"
        Me.HTexture.TabStop = False
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'TextBox3
        '
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        '
        'Btn_OpenHTexture
        '
        resources.ApplyResources(Me.Btn_OpenHTexture, "Btn_OpenHTexture")
        Me.Btn_OpenHTexture.Name = "Btn_OpenHTexture"
        Me.Btn_OpenHTexture.UseVisualStyleBackColor = True
        '
        'BumpMode
        '
        resources.ApplyResources(Me.BumpMode, "BumpMode")
        Me.BumpMode.Controls.Add(Me.Label12)
        Me.BumpMode.Controls.Add(Me.TextBox5)
        Me.BumpMode.Controls.Add(Me.btn_OpenBumpMode1)
        Me.BumpMode.Name = "BumpMode"
        Me.BumpMode.TabStop = False
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'TextBox5
        '
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        '
        'btn_OpenBumpMode1
        '
        resources.ApplyResources(Me.btn_OpenBumpMode1, "btn_OpenBumpMode1")
        Me.btn_OpenBumpMode1.Name = "btn_OpenBumpMode1"
        Me.btn_OpenBumpMode1.UseVisualStyleBackColor = True
        '
        'TextureMode
        '
        resources.ApplyResources(Me.TextureMode, "TextureMode")
        Me.TextureMode.Controls.Add(Me.Label11)
        Me.TextureMode.Controls.Add(Me.TextBox4)
        Me.TextureMode.Controls.Add(Me.Btn_OpenTextureMode1)
        Me.TextureMode.Name = "TextureMode"
        Me.TextureMode.TabStop = False
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'TextBox4
        '
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        '
        'Btn_OpenTextureMode1
        '
        resources.ApplyResources(Me.Btn_OpenTextureMode1, "Btn_OpenTextureMode1")
        Me.Btn_OpenTextureMode1.Name = "Btn_OpenTextureMode1"
        Me.Btn_OpenTextureMode1.UseVisualStyleBackColor = True
        '
        'Bump
        '
        resources.ApplyResources(Me.Bump, "Bump")
        Me.Bump.Controls.Add(Me.Label9)
        Me.Bump.Controls.Add(Me.TextBox2)
        Me.Bump.Controls.Add(Me.btn_OpenBump)
        Me.Bump.Name = "Bump"
        Me.Bump.TabStop = False
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'TextBox2
        '
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        '
        'btn_OpenBump
        '
        resources.ApplyResources(Me.btn_OpenBump, "btn_OpenBump")
        Me.btn_OpenBump.Name = "btn_OpenBump"
        Me.btn_OpenBump.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        '
        'btn_OpenTexture
        '
        resources.ApplyResources(Me.btn_OpenTexture, "btn_OpenTexture")
        Me.btn_OpenTexture.Name = "btn_OpenTexture"
        Me.btn_OpenTexture.UseVisualStyleBackColor = True
        '
        'HDProcess
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IsMdiContainer = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HDProcess"
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel2.PerformLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.pic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Truf_box.ResumeLayout(False)
        Me.Truf_box.PerformLayout()
        Me.Face_box.ResumeLayout(False)
        Me.Face_box.PerformLayout()
        Me.Hair_box.ResumeLayout(False)
        Me.Hair_box.PerformLayout()
        Me.Ball_box.ResumeLayout(False)
        Me.Ball_box.PerformLayout()
        Me.Boot_box.ResumeLayout(False)
        Me.Boot_box.PerformLayout()
        Me.Bootperview_box.ResumeLayout(False)
        Me.Bootperview_box.PerformLayout()
        Me.Glove_box.ResumeLayout(False)
        Me.Glove_box.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.HTextureMode.ResumeLayout(False)
        Me.HTextureMode.PerformLayout()
        Me.HTexture.ResumeLayout(False)
        Me.HTexture.PerformLayout()
        Me.BumpMode.ResumeLayout(False)
        Me.BumpMode.PerformLayout()
        Me.TextureMode.ResumeLayout(False)
        Me.TextureMode.PerformLayout()
        Me.Bump.ResumeLayout(False)
        Me.Bump.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Truf_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Truf_DataBox As System.Windows.Forms.ComboBox
    Friend WithEvents Face_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Face_DataBox As System.Windows.Forms.ComboBox
    Friend WithEvents Hair_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Hair_DataBox As System.Windows.Forms.ComboBox
    Friend WithEvents Ball_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Ball_DataBox As System.Windows.Forms.ComboBox
    Friend WithEvents Boot_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Boot_DataBox As System.Windows.Forms.ComboBox
    Friend WithEvents Bootperview_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Bootperview_DataBox As System.Windows.Forms.ComboBox
    Friend WithEvents Glove_box As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Glove_DataBox As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HTextureMode As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents btn_OpenHTextureMode1 As System.Windows.Forms.Button
    Friend WithEvents HTexture As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_OpenHTexture As System.Windows.Forms.Button
    Friend WithEvents BumpMode As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents btn_OpenBumpMode1 As System.Windows.Forms.Button
    Friend WithEvents TextureMode As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Btn_OpenTextureMode1 As System.Windows.Forms.Button
    Friend WithEvents Bump As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents btn_OpenBump As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btn_OpenTexture As System.Windows.Forms.Button
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_Height As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_Width As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Btn_StartHDProccess As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Bump_Set_Show As System.Windows.Forms.RadioButton
    Friend WithEvents HTexture_Set_Show_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents Texture_Set_Show As System.Windows.Forms.RadioButton
    Friend WithEvents Bump_Set_Show_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents HTexture_Set_Show As System.Windows.Forms.RadioButton
    Friend WithEvents Texture_Set_Show_Mode As System.Windows.Forms.RadioButton
    Friend WithEvents Data As System.Windows.Forms.TextBox
    Friend WithEvents pic1 As System.Windows.Forms.PictureBox
    Friend WithEvents pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
