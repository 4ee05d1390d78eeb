' Resizes the texture bitmaps that an earlier step extracted under docs\Temp into DDS files, hands
' them to the matching MainForm handler to write into the unpacked .Bin, repacks it and lets the
' user save a copy. Data.Text holds a code from "1" to "7" that picks the item type. Both Load and
' the Start button read it, so it must be set before the form loads and stay unchanged. Load
' enables one group box and selects its first size, whose SelectedIndexChanged handler fills
' txt_Width and txt_Height, and Start reads those boxes back. Closing is gated by the Shared
' closeF flag.
Imports Tao.DevIl

Public Class HDChanger

    ''' <summary>
    ''' One packer instance is shared by every HDChanger form. Start calls Winsar_Pack on the edited
    ''' .unzlib file for every item type except Truf.
    ''' </summary>
    Public Shared Packer As New Winsar_Pes.WinsarPes

    ''' <summary>
    ''' Shared, so its value carries over between form instances. FormClosing reads it, and
    ''' btn_Close and a successful save set it.
    ''' </summary>
    Public Shared closeF As Boolean = False

    ''' <summary>
    ''' DevIL must be initialised before ImageEditor calls any Il function, so ilInit runs here once
    ''' per form instance, after the designer has built the controls.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Initialize DevIL.
        Il.ilInit()
    End Sub

    ''' <summary>
    ''' Shows the settings panel, leaves Close usable and, based on Data.Text, enables only the
    ''' group box for that item type so that one size list is the one in use.
    ''' </summary>
    Private Sub HDChanger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel1.Visible = True
        Panel2.SendToBack()
        btn_Close.Enabled = True
        Dim Comp As String = Data.Text

        ' A value outside "1" to "7" matches no case, so no box is enabled and the size boxes keep
        ' whatever text the designer gave them.
        Select Case Comp
            Case "1" 'Face
                Face_box.Enabled = True
                Hair_box.Enabled = False
                Ball_box.Enabled = False
                Boot_box.Enabled = False
                Bootperview_box.Enabled = False
                Glove_box.Enabled = False
                Truf_box.Enabled = False
                ' Setting SelectedIndex to 0 raises Face_DataBox_SelectedIndexChanged, which fills
                ' the width and height boxes with the first size, 1024 by 1024. Each case below
                ' relies on the same event for its own list.
                Face_DataBox.SelectedIndex = 0
            Case "2" 'Hair
                Face_box.Enabled = False
                Hair_box.Enabled = True
                Ball_box.Enabled = False
                Boot_box.Enabled = False
                Bootperview_box.Enabled = False
                Glove_box.Enabled = False
                Truf_box.Enabled = False
                Hair_DataBox.SelectedIndex = 0
            Case "3" 'Ball
                Face_box.Enabled = False
                Hair_box.Enabled = False
                Ball_box.Enabled = True
                Boot_box.Enabled = False
                Glove_box.Enabled = False
                Truf_box.Enabled = False
                Ball_DataBox.SelectedIndex = 0
            Case "4" 'Boot
                Face_box.Enabled = False
                Hair_box.Enabled = False
                Ball_box.Enabled = False
                Boot_box.Enabled = True
                Bootperview_box.Enabled = False
                Glove_box.Enabled = False
                Truf_box.Enabled = False
                Boot_DataBox.SelectedIndex = 0
            Case "5" 'Boot Prw
                Face_box.Enabled = False
                Hair_box.Enabled = False
                Ball_box.Enabled = False
                Boot_box.Enabled = False
                Bootperview_box.Enabled = True
                Glove_box.Enabled = False
                Truf_box.Enabled = False
                Bootperview_DataBox.SelectedIndex = 0
            Case "6" 'Glove
                Face_box.Enabled = False
                Hair_box.Enabled = False
                Ball_box.Enabled = False
                Boot_box.Enabled = False
                Bootperview_box.Enabled = False
                Glove_box.Enabled = True
                Truf_box.Enabled = False
                Glove_DataBox.SelectedIndex = 0
            Case "7" 'Truf
                Face_box.Enabled = False
                Hair_box.Enabled = False
                Ball_box.Enabled = False
                Boot_box.Enabled = False
                Bootperview_box.Enabled = False
                Glove_box.Enabled = False
                Truf_box.Enabled = True
                Truf_DataBox.SelectedIndex = 0
        End Select
    End Sub

    ''' <summary>
    ''' ControlBox is off, and closing is refused until closeF is set by the Close button or a
    ''' successful save. closeF is Shared and stays True after a close; Start clears it again.
    ''' </summary>
    Private Sub HDChanger_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If closeF = True Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' For each item type the order is fixed: convert the source bitmaps to DDS, switch to the
    ''' progress panel, write the DDS files into the unpacked .Bin through the MainForm handler,
    ''' pack it, then ask where to save. Each step reads files the step before wrote under
    ''' docs\Temp, so reordering them breaks the chain.
    ''' </summary>
    Private Sub Btn_StartHDProccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_StartHDProccess.Click
        ' From here on, only a successful save closes the form, whatever an earlier opening set.
        btn_Close.Enabled = False
        closeF = False
        ' Read again here rather than passed in, so Data.Text must still hold the code that Load
        ' used.
        Dim Comp As String = Data.Text

        Select Case Comp
            Case "1" 'Face
                ' Int converts the box text, so "1024" becomes 1024. Text that is not a number
                ' throws here, before any file is written. DXT5 is requested and no mipmaps are
                ' built.
                ImageEditor(Application.StartupPath & "\docs\Temp\Face\Texture - 0.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Face", "NewTexture")
                Panel1.Visible = False
                Panel2.BringToFront()
                ' The size index from the list is passed on, so the order of items in Face_DataBox
                ' must match what Face_Hair.HD expects. The two trailing flags are the only
                ' difference from the Hair call, which passes them reversed.
                MainForm.Face_Hair.HD(Application.StartupPath & "\docs\Temp\Face\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Face\NewTexture.dds", Face_DataBox.SelectedIndex, MainForm.List_FaceHair_Panel, True, False)
                ' Save below copies this same path with ".zlib" appended, so it relies on the
                ' packer writing its output next to the input under that name.
                Packer.Winsar_Pack(Application.StartupPath & "\docs\Temp\Face\File.Bin.unzlib")
                ' Save returns True only when the user confirmed the dialog and the copy was made.
                ' Cancelling leaves closeF False and the form open.
                If Save("Save Edited Face File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Face\File.Bin.unzlib.zlib") = True Then
                    MainForm.Manager.CreateNotify("Successfull Edited Face File Save", 5000, ToolTipIcon.Info)
                    ' Must be set before Me.Close, otherwise FormClosing cancels the close.
                    closeF = True
                    MainForm.lblFaceSaveData.Text = "Yes"
                    Me.Close()
                Else
                    ' On a cancelled save the settings panel comes back so that Start can be
                    ' pressed again.
                    Panel1.Visible = True
                    Panel2.SendToBack()
                End If
            Case "2" 'Hair
                ImageEditor(Application.StartupPath & "\docs\Temp\Hair\Texture - 0.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Hair", "NewTexture")
                Panel1.Visible = False
                Panel2.BringToFront()
                ' Same handler as the face case. Only the source folder, the size list and the
                ' order of the two flags differ.
                MainForm.Face_Hair.HD(Application.StartupPath & "\docs\Temp\Hair\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds", Hair_DataBox.SelectedIndex, MainForm.List_FaceHair_Panel, False, True)
                Packer.Winsar_Pack(Application.StartupPath & "\docs\Temp\Hair\File.Bin.unzlib")
                If Save("Save Edited Hair File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Hair\File.Bin.unzlib.zlib") = True Then
                    MainForm.Manager.CreateNotify("Successfull Edited Hair File Save", 5000, ToolTipIcon.Info)
                    closeF = True
                    MainForm.lblHairSaveData.Text = "Yes"
                    Me.Close()
                Else
                    Panel1.Visible = True
                    Panel2.SendToBack()
                End If
            Case "3" 'Ball
                ImageEditor(Application.StartupPath & "\docs\Temp\Ball\Texture - 0.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Ball", "NewTexture")
                ' Ball, Boot, Boot-Perview and Glove each have three source bitmaps, Texture - 0
                ' to 2, which become NewTexture, NewBump and NewHTexture. All three get the same
                ' size from the boxes.
                ImageEditor(Application.StartupPath & "\docs\Temp\Ball\Texture - 1.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Ball", "NewBump")
                ImageEditor(Application.StartupPath & "\docs\Temp\Ball\Texture - 2.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Ball", "NewHTexture")
                Panel1.Visible = False
                Panel2.BringToFront()
                ' The three DDS paths are passed in the order ImageEditor produced them, followed
                ' by the chosen size index.
                MainForm.Ball.HD(Application.StartupPath & "\docs\Temp\Ball\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds", Application.StartupPath & "\docs\Temp\Ball\NewBump.dds", Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds", Ball_DataBox.SelectedIndex, MainForm.List_Ball_Panel)
                Packer.Winsar_Pack(Application.StartupPath & "\docs\Temp\Ball\File.Bin.unzlib")
                If Save("Save Edited Ball File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Ball\File.Bin.unzlib.zlib") = True Then
                    MainForm.Manager.CreateNotify("Successfull Edited Ball File Save", 5000, ToolTipIcon.Info)
                    closeF = True
                    MainForm.lblBallSaveData.Text = "Yes"
                    Me.Close()
                Else
                    Panel1.Visible = True
                    Panel2.SendToBack()
                End If
            Case "4" 'Boot
                ImageEditor(Application.StartupPath & "\docs\Temp\Boot\Texture - 0.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Boot", "NewTexture")
                ImageEditor(Application.StartupPath & "\docs\Temp\Boot\Texture - 1.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Boot", "NewBump")
                ImageEditor(Application.StartupPath & "\docs\Temp\Boot\Texture - 2.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Boot", "NewHTexture")
                Panel1.Visible = False
                Panel2.BringToFront()
                MainForm.Boot.HD(Application.StartupPath & "\docs\Temp\Boot\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds", Application.StartupPath & "\docs\Temp\Boot\NewBump.dds", Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds", Boot_DataBox.SelectedIndex, MainForm.List_Boot_Panel)
                Packer.Winsar_Pack(Application.StartupPath & "\docs\Temp\Boot\File.Bin.unzlib")
                If Save("Save Edited Boot File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Boot\File.Bin.unzlib.zlib") = True Then
                    MainForm.Manager.CreateNotify("Successfull Edited Boot File Save", 5000, ToolTipIcon.Info)
                    closeF = True
                    MainForm.lblBootSaveData.Text = "Yes"
                    Me.Close()
                Else
                    Panel1.Visible = True
                    Panel2.SendToBack()
                End If
            Case "5" 'Boot Prw
                ImageEditor(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - 0.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Boot-Perview", "NewTexture")
                ImageEditor(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - 1.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Boot-Perview", "NewBump")
                ImageEditor(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - 2.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Boot-Perview", "NewHTexture")
                ' These three extra images use fixed arguments, Width 128 and Height 256, whatever
                ' size is chosen. They become the *Mode DDS files that BootPrw.HD receives after
                ' the first three.
                ImageEditor(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - 3.dds.bmp", 128, 256, False, True, "Boot-Perview", "NewTextureMode")
                ImageEditor(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - 4.dds.bmp", 128, 256, False, True, "Boot-Perview", "NewBumpMode")
                ImageEditor(Application.StartupPath & "\docs\Temp\Boot-Perview\Texture - 5.dds.bmp", 128, 256, False, True, "Boot-Perview", "NewHTextureMode")
                Panel1.Visible = False
                Panel2.BringToFront()
                ' Six DDS paths follow the unpacked file in the order they were created, then the
                ' size index and the target panel.
                MainForm.BootPrw.HD(Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds", Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds", Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds", Application.StartupPath & "\docs\Temp\Boot-Perview\NewTextureMode.dds", Application.StartupPath & "\docs\Temp\Boot-Perview\NewBumpMode.dds", Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTextureMode.dds", Bootperview_DataBox.SelectedIndex, MainForm.List_BootPrw_Panel)
                Packer.Winsar_Pack(Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin.unzlib")
                If Save("Save Edited Boot-Perview File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin.unzlib.zlib") = True Then
                    MainForm.Manager.CreateNotify("Successfull Edited Boot-Prw File Save", 5000, ToolTipIcon.Info)
                    closeF = True
                    MainForm.lblBootPrwSaveData.Text = "Yes"
                    Me.Close()
                Else
                    Panel1.Visible = True
                    Panel2.SendToBack()
                End If
            Case "6" 'Glove
                ImageEditor(Application.StartupPath & "\docs\Temp\Glove\Texture - 0.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Glove", "NewTexture")
                ImageEditor(Application.StartupPath & "\docs\Temp\Glove\Texture - 1.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Glove", "NewBump")
                ImageEditor(Application.StartupPath & "\docs\Temp\Glove\Texture - 2.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Glove", "NewHTexture")
                Panel1.Visible = False
                Panel2.BringToFront()
                MainForm.Glove.HD(Application.StartupPath & "\docs\Temp\Glove\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds", Application.StartupPath & "\docs\Temp\Glove\NewBump.dds", Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds", Glove_DataBox.SelectedIndex, MainForm.List_Glove_Panel)
                Packer.Winsar_Pack(Application.StartupPath & "\docs\Temp\Glove\File.Bin.unzlib")
                If Save("Save Edited Glove File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Glove\File.Bin.unzlib.zlib") = True Then
                    MainForm.Manager.CreateNotify("Successfull Edited Glove File Save", 5000, ToolTipIcon.Info)
                    closeF = True
                    MainForm.lblGloveSaveData.Text = "Yes"
                    Me.Close()
                Else
                    Panel1.Visible = True
                    Panel2.SendToBack()
                End If
            Case "7" 'Truf
                ImageEditor(Application.StartupPath & "\docs\Temp\Truf\Texture - 0.dds.bmp", Int(txt_Width.Text), Int(txt_Height.Text), False, True, "Truf", "NewTexture")
                Panel1.Visible = False
                Panel2.BringToFront()
                ' Truf works on File.Bin directly: there is no .unzlib step, no size index and no
                ' packing, and Save copies that same file.
                MainForm.Truf.HD(Application.StartupPath & "\docs\Temp\Truf\File.Bin", Application.StartupPath & "\docs\Temp\Truf\NewTexture.dds", MainForm.List_Truf_Panel)
                If Save("Save Edited Truf File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Truf\File.Bin") = True Then
                    MainForm.Manager.CreateNotify("Successfull Edited Truf File Save", 5000, ToolTipIcon.Info)
                    closeF = True
                    MainForm.lblTrufSaveData.Text = "Yes"
                    Me.Close()
                Else
                    Panel1.Visible = True
                    Panel2.SendToBack()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Loads ImagePath, scales it and writes it to a shared Temp.png, then has DevIL read that PNG
    ''' and save it as docs\Temp\SubFolder\FileName.dds. The Bitmap constructor takes width first
    ''' but receives Height then Width, so the scaled image is Height pixels wide and Width pixels
    ''' tall. For Face size 1 (Width 1024, Height 512) it comes out 512 wide and 1024 tall, while
    ''' square sizes are unaffected. No return type is declared and nothing is returned, and callers
    ''' ignore the result.
    ''' </summary>
    Public Function ImageEditor(ByVal ImagePath As String, ByVal Width As Integer, ByVal Height As Integer, ByVal DXT1 As Boolean, ByVal DXT5 As Boolean, ByVal SubFolder As String, ByVal FileName As String, Optional ByVal Mipmap As Boolean = False)
        Dim SourceBmp As Bitmap = New Bitmap(ImagePath)

        ' Declare n Assign the bitmap object
        Dim ResizedBmp As Bitmap

        ' Assign the new Bitmap object value
        ResizedBmp = New Bitmap(SourceBmp, Height, Width)
        ' and save This As Temp PNG
        ResizedBmp.Save(Application.StartupPath & "\docs\Temp\Temp.png")
        ' Disposing the source releases GDI+'s lock on the .bmp file, which a Bitmap loaded from a
        ' path keeps open until it is disposed.
        ResizedBmp.Dispose()
        SourceBmp.Dispose()

        'Edit The Temp File
        ' Load the image.
        ' Just load it as a PNG image (Il.IL_PNG)
        Il.ilLoadL(Il.IL_PNG, IO.File.ReadAllBytes(Application.StartupPath & "\docs\Temp\Temp.png"), IO.File.ReadAllBytes(Application.StartupPath & "\docs\Temp\Temp.png").Length)
        ' Set the DDS saving type.

        ' Texture-->Bin
        If DXT1 = True Then
            ' DXT1
            Il.ilSetInteger(Il.IL_DXTC_FORMAT, Il.IL_DXT1)
        End If

        ' If both flags are True, this later call overrides DXT1, so DXT5 wins. Every caller in
        ' this form passes DXT1 False and DXT5 True.
        If DXT5 = True Then
            ' DXT5
            Il.ilSetInteger(Il.IL_DXTC_FORMAT, Il.IL_DXT5)
        End If


        ' Build the mipmaps for the image so the saved DDS image looks good.
        If Mipmap = True Then
            ' No caller in this form passes Mipmap, so this branch never runs from here.
            Ilu.iluBuildMipmaps()
        End If

        ' Save the image.
        Il.ilSaveImage(Application.StartupPath & "\docs\Temp\" & SubFolder & "\" & FileName & ".dds")
        ' Temp.png sits at the root of docs\Temp and every call reuses it, so it is removed once
        ' the DDS is written. The calls in Start run one after another, so they never use it at
        ' the same time.
        Kill(Application.StartupPath & "\docs\Temp\Temp.png")
    End Function

    ''' <summary>
    ''' Asks for a destination, copies OriginalPath there and returns True. If the user cancels, the
    ''' function reaches its end without a Return and yields Nothing, which the callers' "= True"
    ''' test treats as not saved. By default the dialog asks before overwriting an existing file.
    ''' </summary>
    Public Function Save(ByVal Title As String, ByVal Filter As String, ByVal OriginalPath As String)
        Dim sfd As New SaveFileDialog()
        sfd.Title = Title
        sfd.Filter = Filter

        If sfd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Copies rather than moves, so the packed file stays in docs\Temp after saving.
            FileCopy(OriginalPath, sfd.FileName)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Maps each size option to the texts that Start converts with Int, and the index itself is
    ''' also passed to Face_Hair.HD. An index not listed, such as -1 when nothing is selected,
    ''' leaves the boxes unchanged.
    ''' </summary>
    Private Sub Face_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Face_DataBox.SelectedIndexChanged
        Select Case Face_DataBox.SelectedIndex
            Case 0
                txt_Width.Text = "1024"
                txt_Height.Text = "1024"
            Case 1
                txt_Width.Text = "1024"
                txt_Height.Text = "512"
            Case 2
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case 3
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case 4
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
    End Sub

    ''' <summary>
    ''' Same pattern for hair, but with four square sizes and no 1024 by 512 entry. Index 1 here
    ''' means 512 by 512, while on the face list it means 1024 by 512.
    ''' </summary>
    Private Sub Hair_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hair_DataBox.SelectedIndexChanged
        Select Case Hair_DataBox.SelectedIndex
            Case 0
                txt_Width.Text = "1024"
                txt_Height.Text = "1024"
            Case 1
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case 2
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case 3
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
    End Sub

    ''' <summary>
    ''' The ball list matches the hair list: four square sizes from 1024 down to 128.
    ''' </summary>
    Private Sub Ball_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ball_DataBox.SelectedIndexChanged
        Select Case Ball_DataBox.SelectedIndex
            Case 0
                txt_Width.Text = "1024"
                txt_Height.Text = "1024"
            Case 1
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case 2
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case 3
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
    End Sub

    ''' <summary>
    ''' Boot index 0 sets Width 512 and Height 1024, and after the swap in ImageEditor the bitmap is
    ''' 1024 wide and 512 tall. The other entries are square.
    ''' </summary>
    Private Sub Boot_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Boot_DataBox.SelectedIndexChanged
        Select Case Boot_DataBox.SelectedIndex
            Case 0
                txt_Width.Text = "512"
                txt_Height.Text = "1024"
            Case 1
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case 2
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case 3
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
    End Sub

    ''' <summary>
    ''' Same sizes as the boot list. They apply only to the first three preview images, because the
    ''' *Mode images use fixed arguments.
    ''' </summary>
    Private Sub Bootperview_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bootperview_DataBox.SelectedIndexChanged
        Select Case Bootperview_DataBox.SelectedIndex
            Case 0
                txt_Width.Text = "512"
                txt_Height.Text = "1024"
            Case 1
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case 2
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case 3
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
    End Sub

    ''' <summary>
    ''' The glove list uses the same four square sizes as the ball and hair lists.
    ''' </summary>
    Private Sub Glove_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Glove_DataBox.SelectedIndexChanged
        Select Case Glove_DataBox.SelectedIndex
            Case 0
                txt_Width.Text = "1024"
                txt_Height.Text = "1024"
            Case 1
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case 2
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case 3
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
    End Sub

    ''' <summary>
    ''' The selected index is ignored, so any choice gives Width 2048 and Height 4096. Start passes
    ''' no index to Truf.HD.
    ''' </summary>
    Private Sub Truf_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Truf_DataBox.SelectedIndexChanged
        txt_Width.Text = "2048"
        txt_Height.Text = "4096"
    End Sub

    ''' <summary>
    ''' Sets the Shared flag first so that FormClosing lets this close through. Start disables this
    ''' button when it runs.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        closeF = True
        Me.Close()
    End Sub
End Class
