<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HDChanger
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HDChanger))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txt_Height = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txt_Width = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btn_Close = New System.Windows.Forms.Button()
        Me.Truf_box = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Truf_DataBox = New System.Windows.Forms.ComboBox()
        Me.Btn_StartHDProccess = New System.Windows.Forms.Button()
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
        Me.Data = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.PB = New System.Windows.Forms.ProgressBar()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Truf_box.SuspendLayout()
        Me.Face_box.SuspendLayout()
        Me.Hair_box.SuspendLayout()
        Me.Ball_box.SuspendLayout()
        Me.Boot_box.SuspendLayout()
        Me.Bootperview_box.SuspendLayout()
        Me.Glove_box.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.Truf_box)
        Me.Panel1.Controls.Add(Me.Btn_StartHDProccess)
        Me.Panel1.Controls.Add(Me.Face_box)
        Me.Panel1.Controls.Add(Me.Hair_box)
        Me.Panel1.Controls.Add(Me.Ball_box)
        Me.Panel1.Controls.Add(Me.Boot_box)
        Me.Panel1.Controls.Add(Me.Bootperview_box)
        Me.Panel1.Controls.Add(Me.Glove_box)
        Me.Panel1.Controls.Add(Me.Data)
        Me.Panel1.Controls.Add(Me.btn_Close)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(336, 509)
        Me.Panel1.TabIndex = 44
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(12, 348)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(309, 31)
        Me.Panel3.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label1.Location = New System.Drawing.Point(97, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 25)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Size Show"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txt_Height)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txt_Width)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 383)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(309, 74)
        Me.GroupBox2.TabIndex = 52
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Size Setting Show"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label15.AutoSize = True
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(280, 47)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(21, 13)
        Me.Label15.TabIndex = 17
        Me.Label15.Text = "PX"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label16.AutoSize = True
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(280, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "PX"
        '
        'txt_Height
        '
        Me.txt_Height.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Height.Enabled = False
        Me.txt_Height.Location = New System.Drawing.Point(58, 43)
        Me.txt_Height.Name = "txt_Height"
        Me.txt_Height.ReadOnly = True
        Me.txt_Height.Size = New System.Drawing.Size(218, 20)
        Me.txt_Height.TabIndex = 15
        Me.txt_Height.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.AutoSize = True
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(8, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 13)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Height : "
        '
        'txt_Width
        '
        Me.txt_Width.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_Width.Enabled = False
        Me.txt_Width.Location = New System.Drawing.Point(58, 20)
        Me.txt_Width.Name = "txt_Width"
        Me.txt_Width.ReadOnly = True
        Me.txt_Width.Size = New System.Drawing.Size(218, 20)
        Me.txt_Width.TabIndex = 13
        Me.txt_Width.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label18.AutoSize = True
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(11, 22)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Width : "
        '
        'btn_Close
        '
        Me.btn_Close.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_Close.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btn_Close.Image = CType(resources.GetObject("btn_Close.Image"), System.Drawing.Image)
        Me.btn_Close.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Close.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btn_Close.Location = New System.Drawing.Point(181, 463)
        Me.btn_Close.Name = "btn_Close"
        Me.btn_Close.Size = New System.Drawing.Size(140, 34)
        Me.btn_Close.TabIndex = 48
        Me.btn_Close.Text = "Close"
        Me.btn_Close.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btn_Close.UseVisualStyleBackColor = True
        '
        'Truf_box
        '
        Me.Truf_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Truf_box.Controls.Add(Me.Label8)
        Me.Truf_box.Controls.Add(Me.Truf_DataBox)
        Me.Truf_box.Enabled = False
        Me.Truf_box.Location = New System.Drawing.Point(12, 293)
        Me.Truf_box.Name = "Truf_box"
        Me.Truf_box.Size = New System.Drawing.Size(309, 49)
        Me.Truf_box.TabIndex = 50
        Me.Truf_box.TabStop = False
        Me.Truf_box.Text = "Truf"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(6, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Size :"
        '
        'Truf_DataBox
        '
        Me.Truf_DataBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Truf_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Truf_DataBox.FormattingEnabled = True
        Me.Truf_DataBox.Items.AddRange(New Object() {"4096 Width - 2048 Height - Resize Type 1 (HD - 1)"})
        Me.Truf_DataBox.Location = New System.Drawing.Point(45, 17)
        Me.Truf_DataBox.Name = "Truf_DataBox"
        Me.Truf_DataBox.Size = New System.Drawing.Size(258, 21)
        Me.Truf_DataBox.TabIndex = 11
        '
        'Btn_StartHDProccess
        '
        Me.Btn_StartHDProccess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_StartHDProccess.Image = CType(resources.GetObject("Btn_StartHDProccess.Image"), System.Drawing.Image)
        Me.Btn_StartHDProccess.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Btn_StartHDProccess.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Btn_StartHDProccess.Location = New System.Drawing.Point(12, 463)
        Me.Btn_StartHDProccess.Name = "Btn_StartHDProccess"
        Me.Btn_StartHDProccess.Size = New System.Drawing.Size(140, 34)
        Me.Btn_StartHDProccess.TabIndex = 47
        Me.Btn_StartHDProccess.Text = "Start Procces"
        Me.Btn_StartHDProccess.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Btn_StartHDProccess.UseVisualStyleBackColor = True
        '
        'Face_box
        '
        Me.Face_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Face_box.Controls.Add(Me.Label2)
        Me.Face_box.Controls.Add(Me.Face_DataBox)
        Me.Face_box.Enabled = False
        Me.Face_box.Location = New System.Drawing.Point(12, 6)
        Me.Face_box.Name = "Face_box"
        Me.Face_box.Size = New System.Drawing.Size(309, 49)
        Me.Face_box.TabIndex = 51
        Me.Face_box.TabStop = False
        Me.Face_box.Text = "Face"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(6, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Size :"
        '
        'Face_DataBox
        '
        Me.Face_DataBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Face_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Face_DataBox.FormattingEnabled = True
        Me.Face_DataBox.Items.AddRange(New Object() {"1024 Width - 1024 Height - Resize Type 1 (HD - 1)", "1024 Width - 512   Height - Resize Type 2 (HD - 2)", "512   Width - 512   Height - Resize Type 3", "256   Width - 256   Height - Resize Type 4", "128   Width - 128   Height - Resize Type 5"})
        Me.Face_DataBox.Location = New System.Drawing.Point(45, 17)
        Me.Face_DataBox.Name = "Face_DataBox"
        Me.Face_DataBox.Size = New System.Drawing.Size(258, 21)
        Me.Face_DataBox.TabIndex = 13
        '
        'Hair_box
        '
        Me.Hair_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Hair_box.Controls.Add(Me.Label3)
        Me.Hair_box.Controls.Add(Me.Hair_DataBox)
        Me.Hair_box.Enabled = False
        Me.Hair_box.Location = New System.Drawing.Point(12, 53)
        Me.Hair_box.Name = "Hair_box"
        Me.Hair_box.Size = New System.Drawing.Size(309, 49)
        Me.Hair_box.TabIndex = 49
        Me.Hair_box.TabStop = False
        Me.Hair_box.Text = "Hair"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(5, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Size :"
        '
        'Hair_DataBox
        '
        Me.Hair_DataBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Hair_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Hair_DataBox.FormattingEnabled = True
        Me.Hair_DataBox.Items.AddRange(New Object() {"1024 Width - 1024 Height - Resize Type 1 (HD - 1)", "512   Width - 512   Height - Resize Type 2", "256   Width - 256   Height - Resize Type 3", "128   Width - 128   Height - Resize Type 4"})
        Me.Hair_DataBox.Location = New System.Drawing.Point(44, 18)
        Me.Hair_DataBox.Name = "Hair_DataBox"
        Me.Hair_DataBox.Size = New System.Drawing.Size(258, 21)
        Me.Hair_DataBox.TabIndex = 11
        '
        'Ball_box
        '
        Me.Ball_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ball_box.Controls.Add(Me.Label4)
        Me.Ball_box.Controls.Add(Me.Ball_DataBox)
        Me.Ball_box.Enabled = False
        Me.Ball_box.Location = New System.Drawing.Point(12, 100)
        Me.Ball_box.Name = "Ball_box"
        Me.Ball_box.Size = New System.Drawing.Size(309, 49)
        Me.Ball_box.TabIndex = 48
        Me.Ball_box.TabStop = False
        Me.Ball_box.Text = "Ball"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(5, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Size :"
        '
        'Ball_DataBox
        '
        Me.Ball_DataBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ball_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Ball_DataBox.FormattingEnabled = True
        Me.Ball_DataBox.Items.AddRange(New Object() {"1024 Width - 1024 Height - Resize Type 1 (HD - 1)", "512   Width - 512   Height - Resize Type 2", "256   Width - 256   Height - Resize Type 3", "128   Width - 128   Height - Resize Type 4"})
        Me.Ball_DataBox.Location = New System.Drawing.Point(44, 19)
        Me.Ball_DataBox.Name = "Ball_DataBox"
        Me.Ball_DataBox.Size = New System.Drawing.Size(258, 21)
        Me.Ball_DataBox.TabIndex = 11
        '
        'Boot_box
        '
        Me.Boot_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Boot_box.Controls.Add(Me.Label5)
        Me.Boot_box.Controls.Add(Me.Boot_DataBox)
        Me.Boot_box.Enabled = False
        Me.Boot_box.Location = New System.Drawing.Point(12, 147)
        Me.Boot_box.Name = "Boot_box"
        Me.Boot_box.Size = New System.Drawing.Size(309, 49)
        Me.Boot_box.TabIndex = 46
        Me.Boot_box.TabStop = False
        Me.Boot_box.Text = "Boot"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(5, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Size :"
        '
        'Boot_DataBox
        '
        Me.Boot_DataBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Boot_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Boot_DataBox.FormattingEnabled = True
        Me.Boot_DataBox.Items.AddRange(New Object() {"1024 Width - 512   Height - Resize Type 1 (HD - 1)", "512   Width - 512   Height - Resize Type 2", "256   Width - 256   Height - Resize Type 3", "128   Width - 128   Height - Resize Type 4"})
        Me.Boot_DataBox.Location = New System.Drawing.Point(44, 18)
        Me.Boot_DataBox.Name = "Boot_DataBox"
        Me.Boot_DataBox.Size = New System.Drawing.Size(258, 21)
        Me.Boot_DataBox.TabIndex = 11
        '
        'Bootperview_box
        '
        Me.Bootperview_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bootperview_box.Controls.Add(Me.Label6)
        Me.Bootperview_box.Controls.Add(Me.Bootperview_DataBox)
        Me.Bootperview_box.Enabled = False
        Me.Bootperview_box.Location = New System.Drawing.Point(12, 195)
        Me.Bootperview_box.Name = "Bootperview_box"
        Me.Bootperview_box.Size = New System.Drawing.Size(309, 49)
        Me.Bootperview_box.TabIndex = 47
        Me.Bootperview_box.TabStop = False
        Me.Bootperview_box.Text = "Boot Perview"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(6, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Size :"
        '
        'Bootperview_DataBox
        '
        Me.Bootperview_DataBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bootperview_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Bootperview_DataBox.FormattingEnabled = True
        Me.Bootperview_DataBox.Items.AddRange(New Object() {"1024 Width - 512   Height - Resize Type 1 (HD - 1)", "512   Width - 512   Height - Resize Type 2", "256   Width - 256   Height - Resize Type 3", "128   Width - 128   Height - Resize Type 4"})
        Me.Bootperview_DataBox.Location = New System.Drawing.Point(45, 20)
        Me.Bootperview_DataBox.Name = "Bootperview_DataBox"
        Me.Bootperview_DataBox.Size = New System.Drawing.Size(258, 21)
        Me.Bootperview_DataBox.TabIndex = 11
        '
        'Glove_box
        '
        Me.Glove_box.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Glove_box.Controls.Add(Me.Label7)
        Me.Glove_box.Controls.Add(Me.Glove_DataBox)
        Me.Glove_box.Enabled = False
        Me.Glove_box.Location = New System.Drawing.Point(12, 242)
        Me.Glove_box.Name = "Glove_box"
        Me.Glove_box.Size = New System.Drawing.Size(309, 49)
        Me.Glove_box.TabIndex = 45
        Me.Glove_box.TabStop = False
        Me.Glove_box.Text = "Glove"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(6, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Size :"
        '
        'Glove_DataBox
        '
        Me.Glove_DataBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Glove_DataBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Glove_DataBox.FormattingEnabled = True
        Me.Glove_DataBox.Items.AddRange(New Object() {"1024 Width - 1024 Height - Resize Type 1 (HD - 1)", "512   Width - 512   Height - Resize Type 2", "256   Width - 256   Height - Resize Type 3", "128   Width - 128   Height - Resize Type 4"})
        Me.Glove_DataBox.Location = New System.Drawing.Point(45, 18)
        Me.Glove_DataBox.Name = "Glove_DataBox"
        Me.Glove_DataBox.Size = New System.Drawing.Size(258, 21)
        Me.Glove_DataBox.TabIndex = 11
        '
        'Data
        '
        Me.Data.Location = New System.Drawing.Point(250, 471)
        Me.Data.Name = "Data"
        Me.Data.Size = New System.Drawing.Size(63, 20)
        Me.Data.TabIndex = 44
        Me.Data.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PB)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(336, 509)
        Me.Panel2.TabIndex = 0
        '
        'PB
        '
        Me.PB.Location = New System.Drawing.Point(14, 180)
        Me.PB.MarqueeAnimationSpeed = 50
        Me.PB.Name = "PB"
        Me.PB.Size = New System.Drawing.Size(309, 23)
        Me.PB.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.PB.TabIndex = 0
        '
        'HDChanger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(336, 509)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(352, 434)
        Me.Name = "HDChanger"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HD Process - Wizard"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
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
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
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
    Friend WithEvents Data As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btn_Close As System.Windows.Forms.Button
    Friend WithEvents Btn_StartHDProccess As System.Windows.Forms.Button
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txt_Height As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txt_Width As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
End Class
