''' <summary>
''' Lets the user pick replacement DDS images for one of seven kinds of item (face, hair, ball,
''' boot, boot preview, glove and turf), check each image's size, and write the images into an
''' unpacked .Bin file that is then packed and saved where the user chooses. Data.Text must be set
''' before Load runs, and it drives every handler. Load enables the inputs for that kind and selects
''' the first size. The open buttons copy each picked file into that kind's folder under docs\Temp,
''' and the size lists and radio buttons fill the read-only width and height boxes from fixed
''' tables. Btn_StartHDProccess_Click converts each copy to a bitmap and deletes any copy whose size
''' differs from the selected entry; only if every check passes does it call the main form's HD
''' routine, pack and open the save dialog. The closeF field links the Close button and a confirmed
''' save to FormClosing, and MainForm's tabs stay disabled the whole time this form is open.
''' </summary>
Public Class HDProcess
    ''' <summary>
    ''' This is the gate for FormClosing. It stays False until the Close button is pressed or a save
    ''' succeeds, so every other close request is cancelled.
    ''' </summary>
    Dim closeF As Boolean = False

    ''' <summary>
    ''' This runs for every close request. Unless closeF is set, e.Cancel is made True whatever the
    ''' close reason. The main tabs are re-enabled only on the path that lets the form close.
    ''' </summary>
    Private Sub HDProcess_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The only assignments to closeF in this form set it to True, in the Close button and
        ' after each confirmed save, and nothing sets it back to False. Once either path has run,
        ' every later close request is accepted as well.
        If closeF = True Then
            ' Load disabled TabControl1, and this is the only place in the form that enables it
            ' again. A refused close therefore leaves the main tabs locked for as long as this
            ' form stays open.
            MainForm.TabControl1.Enabled = True
            ' Data.Text is compared as a string here, as in Load, so only the exact texts "1" to
            ' "7" reselect a main-form list. Any other text skips the Select, and the close still
            ' goes ahead below.
            Select Case Data.Text
                Case Is = "1"
                    ' Face and hair set only index 0, so their main list raises
                    ' SelectedIndexChanged only if it was at another index.
                    MainForm.List_FaceHair_Panel.SelectedIndex = 0
                ' Hair shares List_FaceHair_Panel with face, so kinds "1" and "2" both end up with
                ' the same single assignment on the same main-form list.
                Case Is = "2"
                    MainForm.List_FaceHair_Panel.SelectedIndex = 0
                Case Is = "3"
                    ' Setting index 1 and then 0 makes the list raise SelectedIndexChanged even
                    ' when it already sat at 0. Assigning the index a list already holds raises
                    ' nothing.
                    MainForm.List_Ball_Panel.SelectedIndex = 1
                    MainForm.List_Ball_Panel.SelectedIndex = 0
                Case Is = "4"
                    ' Boot, boot preview and glove use the same 1-then-0 step as the ball, each on
                    ' its own main-form list. Every one of these lists needs at least two items,
                    ' or assigning index 1 throws ArgumentOutOfRangeException and the close
                    ' handler stops partway.
                    MainForm.List_Boot_Panel.SelectedIndex = 1
                    MainForm.List_Boot_Panel.SelectedIndex = 0
                Case Is = "5"
                    MainForm.List_BootPrw_Panel.SelectedIndex = 1
                    MainForm.List_BootPrw_Panel.SelectedIndex = 0
                Case Is = "6"
                    MainForm.List_Glove_Panel.SelectedIndex = 1
                    MainForm.List_Glove_Panel.SelectedIndex = 0
                Case Is = "7"
                    ' The turf main-form list gets the single assignment used for face and hair,
                    ' not the 1-then-0 step.
                    MainForm.List_Truf_Panel.SelectedIndex = 0
            End Select
            ' Setting Cancel to False explicitly accepts the close even if the event arrived with
            ' Cancel already True.
            e.Cancel = False
        Else
            ' A refused request leaves the form open and the main tabs disabled. From here the
            ' user can leave only through the Close button or a confirmed save in
            ' Btn_StartHDProccess_Click.
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Data.Text picks the kind and must be set before Load runs. The temp folders used below give
    ''' the meaning of each value: "1" face, "2" hair, "3" ball, "4" boot, "5" boot preview, "6"
    ''' glove, "7" turf. Any other value enables nothing and selects no size.
    ''' </summary>
    Private Sub HDProcess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The main tabs stay disabled until FormClosing re-enables them on an accepted close.
        MainForm.TabControl1.Enabled = False
        ' These cases compare strings, unlike the CheckedChanged handlers, which compare numbers.
        ' For example, "05" enables nothing here, although those handlers would treat it as 5.
        Select Case Data.Text
            Case Is = "1"
                ' Face enables only its size group and the texture radio button. This matches
                ' btn_OpenBump_Click and Btn_OpenHTexture_Click, which do nothing for kind "1",
                ' and Start, which asks face only for a texture.
                Face_box.Enabled = True
                Texture_Set_Show.Enabled = True
                ' Selecting an index fills txt_Width and txt_Height through SelectedIndexChanged.
                ' Face_DataBox starts with no selection, so assigning 0 raises the event.
                Face_DataBox.SelectedIndex = 0
            Case Is = "2"
                ' Hair enables the same pair of controls as face, with Hair_box in place of
                ' Face_box, and Start likewise asks hair only for a texture.
                Hair_box.Enabled = True
                Texture_Set_Show.Enabled = True
                ' This is a single assignment, as for face, so Hair_DataBox_SelectedIndexChanged
                ' runs here only if the list did not already sit at index 0.
                Hair_DataBox.SelectedIndex = 0
            Case Is = "3"
                ' Ball is the first kind with bump and highlight inputs, so Bump, HTexture and
                ' their radio buttons are enabled along with the texture ones. Start then refuses
                ' to run until TextBox1, TextBox2 and TextBox3 are all filled.
                Ball_box.Enabled = True
                Bump.Enabled = True
                HTexture.Enabled = True
                Texture_Set_Show.Enabled = True
                Bump_Set_Show.Enabled = True
                HTexture_Set_Show.Enabled = True
                ' Setting 1 and then 0 makes SelectedIndexChanged run for index 0, whatever the
                ' list held before.
                Ball_DataBox.SelectedIndex = 1
                ' Every kind ends on index 0, the largest entry of its table, so the form always
                ' opens on the biggest size. For ball that is 1024 x 1024.
                Ball_DataBox.SelectedIndex = 0
            Case Is = "4"
                ' Boot enables exactly the controls that ball enables; only its size table and the
                ' Start checks differ, at index 0.
                Boot_box.Enabled = True
                Bump.Enabled = True
                HTexture.Enabled = True
                Texture_Set_Show.Enabled = True
                Bump_Set_Show.Enabled = True
                HTexture_Set_Show.Enabled = True
                ' Boot_DataBox must hold at least two items for this 1-then-0 step. With a single
                ' item, assigning 1 throws ArgumentOutOfRangeException and Load stops before the
                ' size boxes are filled.
                Boot_DataBox.SelectedIndex = 1
                ' Here is the trace. The first assignment runs the handler with index 1 and writes
                ' 512 x 512. This second assignment runs it with index 0 and leaves 1024 x 512,
                ' the boot entry for index 0.
                Boot_DataBox.SelectedIndex = 0
            Case Is = "5"
                ' Boot preview enables everything boot does, plus the three Mode inputs, which
                ' Start checks against one fixed 256 x 128 size whatever the list shows.
                Bootperview_box.Enabled = True
                Bump.Enabled = True
                HTexture.Enabled = True
                ' Only the boot preview enables the three Mode inputs and their radio buttons.
                TextureMode.Enabled = True
                BumpMode.Enabled = True
                HTextureMode.Enabled = True
                Texture_Set_Show.Enabled = True
                Bump_Set_Show.Enabled = True
                HTexture_Set_Show.Enabled = True
                ' Enabling the three Mode radio buttons is what lets the user reach the Mode
                ' CheckedChanged handlers, which put 256 x 128 into the size boxes.
                Texture_Set_Show_Mode.Enabled = True
                Bump_Set_Show_Mode.Enabled = True
                HTexture_Set_Show_Mode.Enabled = True
                ' The boot preview list goes through the same 1-then-0 step, so its handler runs
                ' twice during Load and ends on 1024 x 512.
                Bootperview_DataBox.SelectedIndex = 1
                Bootperview_DataBox.SelectedIndex = 0
            Case Is = "6"
                ' Glove enables the same controls as ball and boot. Its Mode inputs stay as they
                ' were, and Start does not read them for this kind.
                Glove_box.Enabled = True
                Bump.Enabled = True
                HTexture.Enabled = True
                Texture_Set_Show.Enabled = True
                Bump_Set_Show.Enabled = True
                HTexture_Set_Show.Enabled = True
                ' After this second assignment the boxes read 1024 x 1024, the glove entry for
                ' index 0, because the glove table is square at every index.
                Glove_DataBox.SelectedIndex = 1
                Glove_DataBox.SelectedIndex = 0
            Case Is = "7"
                ' Turf enables only its group and the texture radio button. Like face and hair, it
                ' has no bump or highlight input, and Start asks it only for a texture.
                Truf_box.Enabled = True
                Texture_Set_Show.Enabled = True
                ' Truf_DataBox holds a single item, so 0 is the only index it accepts.
                Truf_DataBox.SelectedIndex = 0
        End Select
    End Sub

    ''' <summary>
    ''' Manager here resolves to the class nested at the end of this form, not to MainForm.Manager.
    ''' Each kind copies into its own folder under docs\Temp, and Start reads only these copies. The
    ''' folder must already exist because FileCopy does not create it.
    ''' </summary>
    Private Sub btn_OpenTexture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OpenTexture.Click
        ' Only the folder name differs between these cases. Each folder must match the one Start
        ' converts from for the same kind, or Start will read a copy from a different pick.
        Select Case Data.Text
            Case Is = "1"
                ' The same title and filter are used for every kind. The filter only narrows the
                ' dialog to .dds names; the file's contents are first read when Start converts the
                ' copy.
                Manager.Open("Open DDS Texture", "Direct Draw Surface (*.dds) | *.dds", TextBox1, Application.StartupPath & "\docs\Temp\Face\NewTexture.dds")
            Case Is = "2"
                Manager.Open("Open DDS Texture", "Direct Draw Surface (*.dds) | *.dds", TextBox1, Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds")
            Case Is = "3"
                Manager.Open("Open DDS Texture", "Direct Draw Surface (*.dds) | *.dds", TextBox1, Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds")
            Case Is = "4"
                Manager.Open("Open DDS Texture", "Direct Draw Surface (*.dds) | *.dds", TextBox1, Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds")
            Case Is = "5"
                ' Boot-Perview is the folder name in every boot preview path in this form,
                ' including the six copies, the unpacked file and the .zlib. All of these paths
                ' must change together.
                Manager.Open("Open DDS Texture", "Direct Draw Surface (*.dds) | *.dds", TextBox1, Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds")
            Case Is = "6"
                Manager.Open("Open DDS Texture", "Direct Draw Surface (*.dds) | *.dds", TextBox1, Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds")
            Case Is = "7"
                ' Turf copies into the Truf folder, next to the File.Bin that Start edits there
                ' directly without unpacking.
                Manager.Open("Open DDS Texture", "Direct Draw Surface (*.dds) | *.dds", TextBox1, Application.StartupPath & "\docs\Temp\Truf\NewTexture.dds")
        End Select
    End Sub

    ''' <summary>
    ''' Face, hair and turf have no bump, so for them this does nothing.
    ''' </summary>
    Private Sub btn_OpenBump_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OpenBump.Click
        ' The texts "3" to "6" are exactly the kinds for which Load enables Bump. Any other kind
        ' falls through, and no dialog opens.
        Select Case Data.Text
            Case Is = "3"
                ' The bump copy is always named NewBump.dds inside the kind's folder. That is the
                ' name Start converts, checks and passes to the HD call.
                Manager.Open("Open DDS Bump", "Direct Draw Surface (*.dds) | *.dds", TextBox2, Application.StartupPath & "\docs\Temp\Ball\NewBump.dds")
            Case Is = "4"
                Manager.Open("Open DDS Bump", "Direct Draw Surface (*.dds) | *.dds", TextBox2, Application.StartupPath & "\docs\Temp\Boot\NewBump.dds")
            Case Is = "5"
                Manager.Open("Open DDS Bump", "Direct Draw Surface (*.dds) | *.dds", TextBox2, Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds")
            Case Is = "6"
                Manager.Open("Open DDS Bump", "Direct Draw Surface (*.dds) | *.dds", TextBox2, Application.StartupPath & "\docs\Temp\Glove\NewBump.dds")
        End Select
    End Sub

    ''' <summary>
    ''' Only ball, boot, boot preview and glove take a highlight texture.
    ''' </summary>
    Private Sub Btn_OpenHTexture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OpenHTexture.Click
        ' These are the same four kinds as btn_OpenBump_Click, but the picked path goes to
        ' TextBox3, which Start tests for the highlight.
        Select Case Data.Text
            Case Is = "3"
                ' The highlight copy is NewHTexture.dds, the third image that Start converts and
                ' checks for this kind.
                Manager.Open("Open DDS HighlightTexture", "Direct Draw Surface (*.dds) | *.dds", TextBox3, Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds")
            Case Is = "4"
                Manager.Open("Open DDS HighlightTexture", "Direct Draw Surface (*.dds) | *.dds", TextBox3, Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds")
            Case Is = "5"
                Manager.Open("Open DDS HighlightTexture", "Direct Draw Surface (*.dds) | *.dds", TextBox3, Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds")
            Case Is = "6"
                Manager.Open("Open DDS HighlightTexture", "Direct Draw Surface (*.dds) | *.dds", TextBox3, Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds")
        End Select
    End Sub
    ''' <summary>
    ''' Only the boot preview has Mode inputs, so any other kind ignores this button.
    ''' </summary>
    Private Sub Btn_OpenTextureMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_OpenTextureMode1.Click
        ' Kind "5" is the only case here. TextBox4 receives the path, and Start will not run for
        ' boot preview while it is empty.
        Select Case Data.Text
            Case Is = "5"
                ' Start checks NewTextureMode.dds against exactly 256 x 128, whichever entry
                ' Bootperview_DataBox shows.
                Manager.Open("Open DDS TextureMode", "Direct Draw Surface (*.dds) | *.dds", TextBox4, Application.StartupPath & "\docs\Temp\Boot-Perview\NewTextureMode.dds")
        End Select
    End Sub
    ''' <summary>
    ''' This works like the texture Mode button, but fills TextBox5 and copies to NewBumpMode.dds
    ''' for the boot preview only.
    ''' </summary>
    Private Sub Btn_OpenBumpMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OpenBumpMode1.Click
        Select Case Data.Text
            Case Is = "5"
                Manager.Open("Open DDS BumpMode", "Direct Draw Surface (*.dds) | *.dds", TextBox5, Application.StartupPath & "\docs\Temp\Boot-Perview\NewBumpMode.dds")
        End Select
    End Sub
    ''' <summary>
    ''' This fills TextBox6 and copies to NewHTextureMode.dds, the last of the six boot preview
    ''' inputs that Start requires.
    ''' </summary>
    Private Sub Btn_OpenHTextureMode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_OpenHTextureMode1.Click
        Select Case Data.Text
            Case Is = "5"
                Manager.Open("Open DDS HighlightTextureMode", "Direct Draw Surface (*.dds) | *.dds", TextBox6, Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTextureMode.dds")
        End Select
    End Sub
    ''' <summary>
    ''' closeF must be True before Close is called, or FormClosing cancels the close.
    ''' </summary>
    Private Sub btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Close.Click
        ' Nothing is saved on this path. The copies and temp files under docs\Temp stay where they
        ' are.
        closeF = True
        ' Close raises FormClosing, which now sees closeF as True, re-enables the main tabs and
        ' reselects the main-form list for the current kind.
        Me.Close()
    End Sub
    ''' <summary>
    ''' This shows the pic2 preview and puts the size for the chosen index in the read-only boxes.
    ''' Index 1 is 512 wide by 1024 tall, and the other face sizes are square.
    ''' </summary>
    Private Sub Face_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Face_DataBox.SelectedIndexChanged
        ' The preview gets the same Image object that pic2 holds. Assigning it shares the
        ' reference rather than copying the picture.
        PictureBox1.Image = pic2.Image
        ' Face has five sizes, one more than any other kind. For example, index 3 writes 256 x
        ' 256. With no selection (-1), no case matches and the boxes keep whatever they held
        ' before.
        Select Case Face_DataBox.SelectedIndex
            Case Is = 0
                txt_Width.Text = "1024"
                txt_Height.Text = "1024"
            Case Is = 1
                txt_Width.Text = "512"
                txt_Height.Text = "1024"
            Case Is = 2
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case Is = 3
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case Is = 4
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
        ' Checking the texture radio button raises CheckedChanged only if it was not already
        ' checked. That handler takes the size from the same table.
        Texture_Set_Show.Checked = True
    End Sub

    ''' <summary>
    ''' The hair table is the face table without the 512 x 1024 entry, so the same index can mean
    ''' different sizes. Index 2 is 512 x 512 for face but 256 x 256 for hair.
    ''' </summary>
    Private Sub Hair_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Hair_DataBox.SelectedIndexChanged
        PictureBox1.Image = pic2.Image
        Select Case Hair_DataBox.SelectedIndex
            Case Is = 0
                txt_Width.Text = "1024"
                txt_Height.Text = "1024"
            Case Is = 1
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case Is = 2
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case Is = 3
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
        ' If the texture radio button is already checked, this raises nothing, and the values just
        ' written above stay as they are.
        Texture_Set_Show.Checked = True
    End Sub

    Private Sub Ball_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ball_DataBox.SelectedIndexChanged
        ' Ball sizes are square at every index, from 1024 down to 128.
        PictureBox1.Image = pic2.Image
        Select Case Ball_DataBox.SelectedIndex
            Case Is = 0
                txt_Width.Text = "1024"
                txt_Height.Text = "1024"
            Case Is = 1
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case Is = 2
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case Is = 3
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
        ' Load's 1-then-0 step calls this handler twice. The boxes first show 512 x 512 and end at
        ' 1024 x 1024.
        Texture_Set_Show.Checked = True
    End Sub

    Private Sub Boot_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Boot_DataBox.SelectedIndexChanged
        ' For boot and boot preview, index 0 is 1024 wide by 512 tall.
        PictureBox1.Image = pic2.Image
        ' Only index 0 differs from the ball table. Indexes 1 to 3 are the same squares: 512, 256
        ' and 128.
        Select Case Boot_DataBox.SelectedIndex
            Case Is = 0
                txt_Width.Text = "1024"
                txt_Height.Text = "512"
            Case Is = 1
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case Is = 2
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case Is = 3
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
        Texture_Set_Show.Checked = True
    End Sub

    Private Sub Bootperview_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bootperview_DataBox.SelectedIndexChanged
        PictureBox1.Image = pic2.Image
        ' This table must stay identical to the boot table and to the boot preview size checks in
        ' Start, which test 1024 x 512 at index 0.
        Select Case Bootperview_DataBox.SelectedIndex
            Case Is = 0
                txt_Width.Text = "1024"
                txt_Height.Text = "512"
            Case Is = 1
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case Is = 2
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case Is = 3
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
        Texture_Set_Show.Checked = True
    End Sub

    ''' <summary>
    ''' Glove uses the ball table exactly: square sizes of 1024, 512, 256 and 128 for indexes 0 to
    ''' 3.
    ''' </summary>
    Private Sub Glove_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Glove_DataBox.SelectedIndexChanged
        PictureBox1.Image = pic2.Image
        Select Case Glove_DataBox.SelectedIndex
            Case Is = 0
                txt_Width.Text = "1024"
                txt_Height.Text = "1024"
            Case Is = 1
                txt_Width.Text = "512"
                txt_Height.Text = "512"
            Case Is = 2
                txt_Width.Text = "256"
                txt_Height.Text = "256"
            Case Is = 3
                txt_Width.Text = "128"
                txt_Height.Text = "128"
        End Select
        Texture_Set_Show.Checked = True
    End Sub

    ''' <summary>
    ''' Truf_DataBox holds one item, so this runs once in Load and writes the same values whatever
    ''' is selected.
    ''' </summary>
    Private Sub Truf_DataBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Truf_DataBox.SelectedIndexChanged
        ' The turf uses pic1 as its preview, while every other kind uses pic2.
        PictureBox1.Image = pic1.Image
        ' The turf size is fixed and does not depend on the list.
        txt_Width.Text = "4096"
        txt_Height.Text = "2048"
        Texture_Set_Show.Checked = True
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the button gains its check and when it loses it, so this also
    ''' runs when another radio button is chosen.
    ''' </summary>
    Private Sub Texture_Set_Show_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Texture_Set_Show.CheckedChanged
        ' Data.Text is compared with numbers here, so VB converts it to a number first. An empty
        ' or non-numeric value throws InvalidCastException.
        Select Case Data.Text

            ' Here Data.Text "1" has become the number 1. This nested lookup repeats the
            ' Face_DataBox table, so checking the texture button brings back the list's size after
            ' another radio button has changed the boxes.
            Case Is = 1
                Select Case Face_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "1024"
                    Case Is = 2
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 3
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 4
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' Hair's four square sizes match Hair_DataBox_SelectedIndexChanged. For example, index
            ' 1 gives 512 x 512 here as well.
            Case Is = 2
                Select Case Hair_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            Case Is = 3
                Select Case Ball_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' Boot index 0 is 1024 x 512 here, in the boot list handler and in the Start check.
            ' All three places must change together.
            Case Is = 4
                Select Case Boot_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "512"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' For boot preview, this puts back the list's size, for example 1024 x 512 at index 0,
            ' after a Mode radio button had shown 256 x 128.
            Case Is = 5
                Select Case Bootperview_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "512"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' The glove rows mirror Glove_DataBox_SelectedIndexChanged, so switching radio buttons
            ' never shows a glove size that Start would reject.
            Case Is = 6
                Select Case Glove_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' Turf takes no list index and always shows 4096 x 2048.
            Case Is = 7
                txt_Width.Text = "4096"
                txt_Height.Text = "2048"
        End Select
    End Sub

    ''' <summary>
    ''' This is the same table as the texture handler, so switching between texture and bump leaves
    ''' the size unchanged.
    ''' </summary>
    Private Sub Bump_Set_Show_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bump_Set_Show.CheckedChanged
        Select Case Data.Text
            ' The face row matches the texture handler exactly, with index 1 giving 512 x 1024, so
            ' moving from texture to bump never changes the face size shown.
            Case Is = 1
                Select Case Face_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "1024"
                    Case Is = 2
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 3
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 4
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            Case Is = 2
                Select Case Hair_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' The ball bump sizes equal the ball texture sizes, which is also what Start requires
            ' of NewBump.dds at the same index.
            Case Is = 3
                Select Case Ball_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' The boot bump at index 0 is 1024 x 512, the same size Start requires of the boot
            ' texture and highlight.
            Case Is = 4
                Select Case Boot_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "512"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' The boot preview bump uses the boot table. The fixed Mode size appears only in the
            ' Mode handlers.
            Case Is = 5
                Select Case Bootperview_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "512"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' The glove bump is square at every index, as Start's glove bump check requires.
            Case Is = 6
                Select Case Glove_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            Case Is = 7
                txt_Width.Text = "4096"
                txt_Height.Text = "2048"
        End Select
    End Sub

    ''' <summary>
    ''' This is the same table again. The main texture, bump and highlight share one size per index.
    ''' </summary>
    Private Sub HTexture_Set_Show_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTexture_Set_Show.CheckedChanged
        ' This converts Data.Text to a number, just as the texture and bump radio handlers do, so
        ' all three react to the same kinds.
        Select Case Data.Text
            Case Is = 1
                Select Case Face_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "1024"
                    Case Is = 2
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 3
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 4
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            Case Is = 2
                Select Case Hair_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' The ball highlight sizes match the check Start makes on NewHTexture.dds. For
            ' example, index 2 needs exactly 256 x 256.
            Case Is = 3
                Select Case Ball_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' For boot, the highlight at index 0 is 1024 x 512, like the boot texture and bump.
            Case Is = 4
                Select Case Boot_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "512"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' For boot preview, the highlight follows the boot table. The highlight Mode image has
            ' its own fixed size, shown by HTexture_Set_Show_Mode.
            Case Is = 5
                Select Case Bootperview_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "512"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            ' For glove, the highlight is square at every index.
            Case Is = 6
                Select Case Glove_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "1024"
                        txt_Height.Text = "1024"
                    Case Is = 1
                        txt_Width.Text = "512"
                        txt_Height.Text = "512"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "256"
                    Case Is = 3
                        txt_Width.Text = "128"
                        txt_Height.Text = "128"
                End Select
            Case Is = 7
                txt_Width.Text = "4096"
                txt_Height.Text = "2048"
        End Select
    End Sub

    ''' <summary>
    ''' Only the boot preview reaches this, and every index gives 256 x 128, the size the Mode
    ''' checks in Start require.
    ''' </summary>
    Private Sub Texture_Set_Show_Mode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Texture_Set_Show_Mode.CheckedChanged
        ' Only kind 5 has a case. For any other kind the boxes stay as they are, which matches
        ' Load enabling the Mode buttons only for the boot preview.
        Select Case Data.Text

            ' Data.Text is converted to a number here, as in the handlers above.
            Case Is = 5
                ' All four indexes write the same values, so the list choice has no effect on the
                ' Mode size. With no selection (-1), nothing is written at all.
                Select Case Bootperview_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                    Case Is = 1
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                    Case Is = 3
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' The bump Mode button shows the same fixed 256 x 128 that Start requires of NewBumpMode.dds.
    ''' </summary>
    Private Sub Bump_Set_Show_Mode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bump_Set_Show_Mode.CheckedChanged
        Select Case Data.Text

            ' Kind 5 is the only case, so this leaves the size boxes untouched for every other
            ' kind.
            Case Is = 5
                Select Case Bootperview_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                    Case Is = 1
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                    Case Is = 3
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' The highlight Mode button shows the fixed 256 x 128 that Start requires of
    ''' NewHTextureMode.dds.
    ''' </summary>
    Private Sub HTexture_Set_Show_Mode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HTexture_Set_Show_Mode.CheckedChanged
        Select Case Data.Text

            ' The highlight Mode handler uses the same single case and four identical rows as the
            ' other two Mode handlers.
            Case Is = 5
                Select Case Bootperview_DataBox.SelectedIndex
                    Case Is = 0
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                    Case Is = 1
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                    Case Is = 2
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                    Case Is = 3
                        txt_Width.Text = "256"
                        txt_Height.Text = "128"
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' For the kind in Data.Text, each click requires the needed picks, converts every copy to a
    ''' bitmap and checks each size against the selected list entry. Only when every check passes
    ''' does it write, pack and save.
    ''' </summary>
    Private Sub Btn_StartHDProccess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_StartHDProccess.Click

        ' When one As New covers a list of names, each name gets its own instance. W1 is used for
        ' conversion and W2 for packing.
        Dim W1, W2 As New Winsar_Pes.WinsarPes
        ' Only one Case runs per click, so at most one group of these bitmaps is ever created.
        Dim bmp1, bmp2, bmp3, bmp4, bmp5, bmp6, bmp7 As Bitmap
        ' Any failed size check sets this. Once it is True, the write, pack and save steps are
        ' skipped for the rest of this click.
        Dim err As Boolean = False
        ' Data.Text is compared as a string, as in Load, so only the exact texts "1" to "7" start
        ' any work. Any other text makes the click do nothing.
        Select Case Data.Text
            ' Face needs only the texture. TextBox2 to TextBox6 are not read on this path.
            Case Is = "1"

                ' An empty box means either nothing was picked or an earlier pick was rejected and
                ' cleared.
                If TextBox1.Text = "" Then
                    ' Nothing is converted or deleted on this path, so the user can pick a texture
                    ' and press Start again with everything else unchanged.
                    MsgBox("Please Set The Texture", MsgBoxStyle.Critical)
                Else
#Region "New Texture BMP"
                    ' This converts the copy made when the texture was picked. It does not use the
                    ' path shown in TextBox1.
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds")
                    ' The converted image is read from the .dds path with .bmp appended, so the
                    ' conversion must have written it there. The Bitmap constructor throws if that
                    ' file is missing.
                    bmp1 = New Bitmap(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds.bmp")
                    ' The accepted size comes from Face_DataBox at click time, not from txt_Width
                    ' and txt_Height. The size boxes are for display only, and changing the list
                    ' after picking changes which size passes.
                    Select Case Face_DataBox.SelectedIndex
                        Case Is = 0
                            ' And binds tighter than Or, so this test comes down to (Width <>
                            ' 1024) Or (Height <> 1024). The image passes only when both sides
                            ' match exactly. A 1024 x 512 image fails here on its height alone.
                            If (bmp1.Width <> 1024) And (bmp1.Height <> 1024) Or (bmp1.Width <> 1024) Or (bmp1.Height <> 1024) Then
                                ' The warning goes through MainForm.Manager, while the open and
                                ' save dialogs in this form go through the nested Manager class.
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                ' A Bitmap built from a file keeps that file locked until it is
                                ' disposed, so it must be released before Kill deletes the .bmp
                                ' below.
                                bmp1.Dispose()
                                ' Both the converted .bmp and the copied .dds are removed.
                                ' Clearing TextBox1 makes the next Start ask for a texture again.
                                Kill(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds.bmp")
                                ' Only the temp copy is deleted. The user's own file, whose path
                                ' TextBox1 showed, is left alone.
                                Kill(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds")
                                ' With TextBox1 empty, the next click stops at the "Please Set The
                                ' Texture" message until a new texture is picked.
                                TextBox1.Text = ""
                                err = True
                            End If
                        ' Face index 1 expects 512 wide by 1024 tall. A 512 x 1024 image makes all
                        ' four tests False and passes. A 1024 x 512 image fails at once on Width
                        ' <> 512.
                        Case Is = 1
                            If (bmp1.Width <> 512) And (bmp1.Height <> 1024) Or (bmp1.Width <> 512) Or (bmp1.Height <> 1024) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp1.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 2
                            If (bmp1.Width <> 512) And (bmp1.Height <> 512) Or (bmp1.Width <> 512) Or (bmp1.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp1.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 3
                            If (bmp1.Width <> 256) And (bmp1.Height <> 256) Or (bmp1.Width <> 256) Or (bmp1.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp1.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        ' Face is the only kind with an index 4 case, which matches the five
                        ' entries of its size table. Index 4 requires 128 x 128.
                        Case Is = 4
                            If (bmp1.Width <> 128) And (bmp1.Height <> 128) Or (bmp1.Width <> 128) Or (bmp1.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp1.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Face\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                    End Select
#End Region
                    ' No step before this one touches File.Bin.unzlib, so a failed check leaves
                    ' the unpacked file unchanged.
                    If err = False Then
                        ' The marquee panel is placed over the inputs while the file is written
                        ' and packed. These steps run inside this handler on the UI thread.
                        SplitContainer1.SendToBack()
                        ' Panel1 moves to the front before HD runs and goes back only when the
                        ' save is cancelled. On a confirmed save, the form closes with Panel1
                        ' still in front.
                        Panel1.BringToFront()
                        ' Face_Hair.HD receives the unpacked file, the copied texture, the list
                        ' index and the main panel list. The hair call below passes the two
                        ' trailing flags in swapped order.
                        MainForm.Face_Hair.HD(Application.StartupPath & "\docs\Temp\Face\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Face\NewTexture.dds", Face_DataBox.SelectedIndex, MainForm.List_FaceHair_Panel, True, False)
                        ' Save copies File.Bin.unzlib.zlib below. Packing must therefore finish
                        ' first and leave its output under that name next to the unpacked file.
                        W2.Winsar_Pack(Application.StartupPath & "\docs\Temp\Face\File.Bin.unzlib")
                        ' Only a confirmed save dialog closes the form. On cancel the panels are
                        ' swapped back and every picked image stays in place, so Start can be
                        ' pressed again.
                        If Manager.Save("Save Edited Face File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Face\File.Bin.unzlib.zlib") = True Then
                            ' The success notice is raised before Close, so it is shown through
                            ' the main form even as this form goes away.
                            MainForm.Manager.CreateNotify("Successfull Edited Face File Save", 5000, ToolTipIcon.Info)
                            ' With closeF set, FormClosing accepts the Close call that follows.
                            closeF = True
                            MainForm.lblFaceSaveData.Text = "Yes"
                            ' Besides closing the form, this makes FormClosing set
                            ' List_FaceHair_Panel back to index 0 on the main form.
                            Me.Close()
                        Else
                            ' Cancelling undoes neither the HD call nor the pack. Their files stay
                            ' in the Face folder, and the next Start runs both steps again on the
                            ' same File.Bin.unzlib.
                            SplitContainer1.BringToFront()
                            Panel1.SendToBack()
                        End If
                        ' Close does not end this handler, so this line still runs after the form
                        ' has closed.
                        bmp1.Dispose()
                    End If
                End If
            ' Hair follows the same flow as face. All four of its sizes are square, from 1024 down
            ' to 128.
            Case Is = "2"
                ' Hair uses bmp2, TextBox1 and the Hair folder. Apart from those names and its
                ' four-entry table, it repeats the face steps.
                If TextBox1.Text = "" Then
                    MsgBox("Please Set The Texture", MsgBoxStyle.Critical)
                Else

#Region "New Texture BMP"
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds")
                    bmp2 = New Bitmap(Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds.bmp")
                    Select Case Hair_DataBox.SelectedIndex
                        Case Is = 0
                            ' Hair index 0 needs 1024 x 1024. A 1024 x 512 image fails on Height
                            ' <> 1024, and both of its copies are deleted.
                            If (bmp2.Width <> 1024) And (bmp2.Height <> 1024) Or (bmp2.Width <> 1024) Or (bmp2.Height <> 1024) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp2.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 1
                            ' For hair, index 1 is a square 512. The same index for face expects
                            ' 512 x 1024, so a face texture of that shape is rejected here.
                            If (bmp2.Width <> 512) And (bmp2.Height <> 512) Or (bmp2.Width <> 512) Or (bmp2.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp2.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 2
                            If (bmp2.Width <> 256) And (bmp2.Height <> 256) Or (bmp2.Width <> 256) Or (bmp2.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp2.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 3
                            If (bmp2.Width <> 128) And (bmp2.Height <> 128) Or (bmp2.Width <> 128) Or (bmp2.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp2.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                    End Select
#End Region
                    If err = False Then
                        SplitContainer1.SendToBack()
                        Panel1.BringToFront()
                        ' These trailing flags are the face call's pair, swapped.
                        MainForm.Face_Hair.HD(Application.StartupPath & "\docs\Temp\Hair\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Hair\NewTexture.dds", Hair_DataBox.SelectedIndex, MainForm.List_FaceHair_Panel, False, True)
                        W2.Winsar_Pack(Application.StartupPath & "\docs\Temp\Hair\File.Bin.unzlib")
                        ' Save gets the .zlib path in the Hair folder. A cancelled dialog only
                        ' swaps the panels back, and err stays False.
                        If Manager.Save("Save Edited Hair File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Hair\File.Bin.unzlib.zlib") = True Then
                            MainForm.Manager.CreateNotify("Successfull Edited Hair File Save", 5000, ToolTipIcon.Info)
                            closeF = True
                            ' lblHairSaveData is the hair counterpart of the face label. It is set
                            ' only after a confirmed save.
                            MainForm.lblHairSaveData.Text = "Yes"
                            Me.Close()
                        Else
                            SplitContainer1.BringToFront()
                            Panel1.SendToBack()
                        End If
                    End If
                    ' If the size was rejected, the bitmap was already disposed there. A second
                    ' Dispose has no effect.
                    bmp2.Dispose()
                End If
            ' Ball needs the texture, bump and highlight, held in TextBox1, TextBox2 and TextBox3
            ' in that order.
            Case Is = "3"
                ' Each missing input gets its own message box, and no image is converted until all
                ' three are set.
                If TextBox1.Text = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Then
                    ' These Ifs are independent, so with all three boxes empty the user sees three
                    ' message boxes in turn, one for each missing image.
                    If TextBox1.Text = "" Then
                        MsgBox("Please Set The Texture", MsgBoxStyle.Critical, "Texture Open ...")
                    End If
                    If TextBox2.Text = "" Then
                        MsgBox("Please Set The Bump", MsgBoxStyle.Critical, "Bump Open ...")
                    End If
                    If TextBox3.Text = "" Then
                        MsgBox("Please Set The Highlight Texture", MsgBoxStyle.Critical, "HighlightTexture Open ...")
                    End If
                Else

#Region "New Texture BMP"
                    ' Conversion begins only after all three boxes are filled, so no copy is
                    ' converted while any pick is missing.
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds")
                    bmp3 = New Bitmap(Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds.bmp")
                    Select Case Ball_DataBox.SelectedIndex
                        Case Is = 0
                            ' Ball index 0 requires 1024 x 1024. A 1024 x 512 texture fails on
                            ' Height <> 1024, its copies are deleted, and TextBox1 is cleared.
                            If (bmp3.Width <> 1024) And (bmp3.Height <> 1024) Or (bmp3.Width <> 1024) Or (bmp3.Height <> 1024) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 1
                            If (bmp3.Width <> 512) And (bmp3.Height <> 512) Or (bmp3.Width <> 512) Or (bmp3.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 2
                            If (bmp3.Width <> 256) And (bmp3.Height <> 256) Or (bmp3.Width <> 256) Or (bmp3.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 3
                            If (bmp3.Width <> 128) And (bmp3.Height <> 128) Or (bmp3.Width <> 128) Or (bmp3.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                    End Select
                    ' A bad texture does not stop the bump and highlight checks. All three checks
                    ' run, so every bad image is reported and deleted in one click.
                    bmp3.Dispose()
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Ball\NewBump.dds")
                    bmp4 = New Bitmap(Application.StartupPath & "\docs\Temp\Ball\NewBump.dds.bmp")
                    ' The bump is checked against the same Ball_DataBox index as the texture, so
                    ' all three ball images must share one size.
                    Select Case Ball_DataBox.SelectedIndex
                        Case Is = 0
                            If (bmp4.Width <> 1024) And (bmp4.Height <> 1024) Or (bmp4.Width <> 1024) Or (bmp4.Height <> 1024) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewBump.dds")
                                err = True
                                ' Clearing only TextBox2 means the next click asks only for the
                                ' bump. The texture and highlight that passed keep their copies
                                ' and their paths.
                                TextBox2.Text = ""
                            End If
                        Case Is = 1
                            If (bmp4.Width <> 512) And (bmp4.Height <> 512) Or (bmp4.Width <> 512) Or (bmp4.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 2
                            If (bmp4.Width <> 256) And (bmp4.Height <> 256) Or (bmp4.Width <> 256) Or (bmp4.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 3
                            If (bmp4.Width <> 128) And (bmp4.Height <> 128) Or (bmp4.Width <> 128) Or (bmp4.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                    End Select
                    bmp4.Dispose()
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds")
                    bmp5 = New Bitmap(Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds.bmp")
                    Select Case Ball_DataBox.SelectedIndex
                        Case Is = 0
                            If (bmp5.Width <> 1024) And (bmp5.Height <> 1024) Or (bmp5.Width <> 1024) Or (bmp5.Height <> 1024) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 1
                            If (bmp5.Width <> 512) And (bmp5.Height <> 512) Or (bmp5.Width <> 512) Or (bmp5.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 2
                            If (bmp5.Width <> 256) And (bmp5.Height <> 256) Or (bmp5.Width <> 256) Or (bmp5.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 3
                            If (bmp5.Width <> 128) And (bmp5.Height <> 128) Or (bmp5.Width <> 128) Or (bmp5.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                    End Select
#End Region
                    ' Ball is the only one of the seven kinds that enables Timer1 here, just
                    ' before its write steps.
                    If err = False Then
                        SplitContainer1.SendToBack()
                        Panel1.BringToFront()
                        Timer1.Enabled = True
                    End If
                    If err = False Then
                        SplitContainer1.SendToBack()
                        Panel1.BringToFront()
                        ' Ball.HD takes the three copied images in the order texture, bump,
                        ' highlight, followed by the list index and the panel list.
                        MainForm.Ball.HD(Application.StartupPath & "\docs\Temp\Ball\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Ball\NewTexture.dds", Application.StartupPath & "\docs\Temp\Ball\NewBump.dds", Application.StartupPath & "\docs\Temp\Ball\NewHTexture.dds", Ball_DataBox.SelectedIndex, MainForm.List_Ball_Panel)
                        ' The pack reads the unpacked file in the Ball folder, and Save below
                        ' expects its .zlib output beside that file.
                        W2.Winsar_Pack(Application.StartupPath & "\docs\Temp\Ball\File.Bin.unzlib")
                        If Manager.Save("Save Edited Ball File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Ball\File.Bin.unzlib.zlib") = True Then
                            MainForm.Manager.CreateNotify("Successfull Edited Ball File Save", 5000, ToolTipIcon.Info)
                            closeF = True
                            ' This marks the ball as saved on the main form. It is set only after
                            ' the save dialog returned True.
                            MainForm.lblBallSaveData.Text = "Yes"
                            Me.Close()
                        Else
                            SplitContainer1.BringToFront()
                            Panel1.SendToBack()
                        End If
                    End If
                    ' At this point only the highlight bitmap is still open. The other two were
                    ' released after their checks.
                    bmp5.Dispose()
                End If
            ' Boot follows the ball flow, but index 0 expects 1024 wide by 512 tall instead of a
            ' square 1024.
            Case Is = "4"
                ' Boot needs the same three picks as ball and shows the same three possible
                ' messages.
                If TextBox1.Text = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Then
                    If TextBox1.Text = "" Then
                        MsgBox("Please Set The Texture", MsgBoxStyle.Critical, "Texture Open ...")
                    End If
                    If TextBox2.Text = "" Then
                        MsgBox("Please Set The Bump", MsgBoxStyle.Critical, "Bump Open ...")
                    End If
                    If TextBox3.Text = "" Then
                        MsgBox("Please Set The Highlight Texture", MsgBoxStyle.Critical, "HighlightTexture Open ...")
                    End If
                Else


#Region "New Texture BMP"
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds")
                    bmp3 = New Bitmap(Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds.bmp")
                    ' For boot, Boot_DataBox index 0 means 1024 x 512, matching
                    ' Boot_DataBox_SelectedIndexChanged and the radio handlers.
                    Select Case Boot_DataBox.SelectedIndex
                        Case Is = 0
                            ' This uses the same reduction as the face check. The image passes
                            ' only at exactly 1024 x 512.
                            If (bmp3.Width <> 1024) And (bmp3.Height <> 512) Or (bmp3.Width <> 1024) Or (bmp3.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 1
                            ' Indexes 1 to 3 are square, so from here on the boot checks match the
                            ' ball checks.
                            If (bmp3.Width <> 512) And (bmp3.Height <> 512) Or (bmp3.Width <> 512) Or (bmp3.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 2
                            If (bmp3.Width <> 256) And (bmp3.Height <> 256) Or (bmp3.Width <> 256) Or (bmp3.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 3
                            If (bmp3.Width <> 128) And (bmp3.Height <> 128) Or (bmp3.Width <> 128) Or (bmp3.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                    End Select
                    bmp3.Dispose()
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot\NewBump.dds")
                    bmp4 = New Bitmap(Application.StartupPath & "\docs\Temp\Boot\NewBump.dds.bmp")
                    Select Case Boot_DataBox.SelectedIndex
                        Case Is = 0
                            ' The boot bump must match the texture's 1024 x 512 at index 0. A
                            ' square 1024 bump fails on Height <> 512.
                            If (bmp4.Width <> 1024) And (bmp4.Height <> 512) Or (bmp4.Width <> 1024) Or (bmp4.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 1
                            If (bmp4.Width <> 512) And (bmp4.Height <> 512) Or (bmp4.Width <> 512) Or (bmp4.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 2
                            If (bmp4.Width <> 256) And (bmp4.Height <> 256) Or (bmp4.Width <> 256) Or (bmp4.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 3
                            If (bmp4.Width <> 128) And (bmp4.Height <> 128) Or (bmp4.Width <> 128) Or (bmp4.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                    End Select
                    bmp4.Dispose()
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds")
                    bmp5 = New Bitmap(Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds.bmp")
                    Select Case Boot_DataBox.SelectedIndex
                        Case Is = 0
                            ' The boot highlight follows the same 1024 x 512 rule at index 0. A
                            ' 1024 x 1024 highlight fails on Height <> 512.
                            If (bmp5.Width <> 1024) And (bmp5.Height <> 512) Or (bmp5.Width <> 1024) Or (bmp5.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 1
                            If (bmp5.Width <> 512) And (bmp5.Height <> 512) Or (bmp5.Width <> 512) Or (bmp5.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 2
                            If (bmp5.Width <> 256) And (bmp5.Height <> 256) Or (bmp5.Width <> 256) Or (bmp5.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 3
                            If (bmp5.Width <> 128) And (bmp5.Height <> 128) Or (bmp5.Width <> 128) Or (bmp5.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                    End Select
#End Region
                    ' The write steps run only if all three boot images passed. One failure skips
                    ' HD, the pack and the save together.
                    If err = False Then
                        SplitContainer1.SendToBack()
                        Panel1.BringToFront()
                        ' The argument order matches the ball call: texture, bump, highlight, list
                        ' index, panel list.
                        MainForm.Boot.HD(Application.StartupPath & "\docs\Temp\Boot\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Boot\NewTexture.dds", Application.StartupPath & "\docs\Temp\Boot\NewBump.dds", Application.StartupPath & "\docs\Temp\Boot\NewHTexture.dds", Boot_DataBox.SelectedIndex, MainForm.List_Boot_Panel)
                        ' The Boot folder's unpacked file must be packed before Save copies its
                        ' .zlib output.
                        W2.Winsar_Pack(Application.StartupPath & "\docs\Temp\Boot\File.Bin.unzlib")
                        If Manager.Save("Save Edited Boot File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Boot\File.Bin.unzlib.zlib") = True Then
                            MainForm.Manager.CreateNotify("Successfull Edited Boot File Save", 5000, ToolTipIcon.Info)
                            closeF = True
                            ' The boot label is set only on the confirmed-save path, right before
                            ' the form closes.
                            MainForm.lblBootSaveData.Text = "Yes"
                            Me.Close()
                        Else
                            SplitContainer1.BringToFront()
                            Panel1.SendToBack()
                        End If
                    End If
                    ' Only bmp5 may still be open here, unless its own failed check has already
                    ' disposed it.
                    bmp5.Dispose()
                End If
            ' The boot preview needs six images: the three main ones sized by the list, and three
            ' Mode images of one fixed size.
            Case Is = "5"
                ' A missing Mode image blocks the run just as a missing main image does.
                If TextBox1.Text = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Or TextBox4.Text = "" Or TextBox5.Text = "" Or TextBox6.Text = "" Then
                    ' These six Ifs are independent, so up to six message boxes can appear in one
                    ' click, one for each empty input.
                    If TextBox1.Text = "" Then
                        MsgBox("Please Set The Texture", MsgBoxStyle.Critical, "Texture Open ...")
                    End If
                    If TextBox2.Text = "" Then
                        MsgBox("Please Set The Bump", MsgBoxStyle.Critical, "Bump Open ...")
                    End If
                    If TextBox3.Text = "" Then
                        MsgBox("Please Set The Highlight Texture", MsgBoxStyle.Critical, "HighlightTexture Open ...")
                    End If
                    If TextBox4.Text = "" Then
                        MsgBox("Please Set The Texture Mode", MsgBoxStyle.Critical, "TextureMode Open ...")
                    End If
                    If TextBox5.Text = "" Then
                        MsgBox("Please Set The Bump Mode", MsgBoxStyle.Critical, "BumpMode Open ...")
                    End If
                    If TextBox6.Text = "" Then
                        MsgBox("Please Set The Highlight Texture Mode", MsgBoxStyle.Critical, "HighlightTextureMode Open ...")
                    End If

                Else
#Region "New Texture BMP"
                    ' The three main boot preview images are checked first, against
                    ' Bootperview_DataBox, in the same way as the boot images.
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds")
                    bmp3 = New Bitmap(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds.bmp")
                    Select Case Bootperview_DataBox.SelectedIndex
                        Case Is = 0
                            ' Index 0 needs exactly 1024 x 512, as it does for boot.
                            If (bmp3.Width <> 1024) And (bmp3.Height <> 512) Or (bmp3.Width <> 1024) Or (bmp3.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 1
                            If (bmp3.Width <> 512) And (bmp3.Height <> 512) Or (bmp3.Width <> 512) Or (bmp3.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 2
                            If (bmp3.Width <> 256) And (bmp3.Height <> 256) Or (bmp3.Width <> 256) Or (bmp3.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 3
                            If (bmp3.Width <> 128) And (bmp3.Height <> 128) Or (bmp3.Width <> 128) Or (bmp3.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp3.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                    End Select
                    bmp3.Dispose()
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds")
                    bmp4 = New Bitmap(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds.bmp")
                    Select Case Bootperview_DataBox.SelectedIndex
                        Case Is = 0
                            ' The boot preview bump at index 0 must also be 1024 x 512, the same
                            ' as its texture.
                            If (bmp4.Width <> 1024) And (bmp4.Height <> 512) Or (bmp4.Width <> 1024) Or (bmp4.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 1
                            If (bmp4.Width <> 512) And (bmp4.Height <> 512) Or (bmp4.Width <> 512) Or (bmp4.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 2
                            If (bmp4.Width <> 256) And (bmp4.Height <> 256) Or (bmp4.Width <> 256) Or (bmp4.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 3
                            If (bmp4.Width <> 128) And (bmp4.Height <> 128) Or (bmp4.Width <> 128) Or (bmp4.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp4.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                    End Select

                    bmp4.Dispose()
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds")
                    bmp5 = New Bitmap(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds.bmp")
                    Select Case Bootperview_DataBox.SelectedIndex
                        Case Is = 0
                            If (bmp5.Width <> 1024) And (bmp5.Height <> 512) Or (bmp5.Width <> 1024) Or (bmp5.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 1
                            If (bmp5.Width <> 512) And (bmp5.Height <> 512) Or (bmp5.Width <> 512) Or (bmp5.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 2
                            If (bmp5.Width <> 256) And (bmp5.Height <> 256) Or (bmp5.Width <> 256) Or (bmp5.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 3
                            If (bmp5.Width <> 128) And (bmp5.Height <> 128) Or (bmp5.Width <> 128) Or (bmp5.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp5.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                    End Select

                    ' bmp5 is released before the Mode checks, which all load into bmp6.
                    bmp5.Dispose()

                    ' The Mode images do not depend on Bootperview_DataBox. Each must be exactly
                    ' 256 x 128.
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTextureMode.dds")
                    bmp6 = New Bitmap(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTextureMode.dds.bmp")
                    ' This reduces to (Width <> 256) Or (Height <> 128). A 128 x 256 image is
                    ' rejected.
                    If (bmp6.Width <> 256) And (bmp6.Height <> 128) Or (bmp6.Width <> 256) Or (bmp6.Height <> 128) Then
                        MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                        bmp6.Dispose()
                        Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTextureMode.dds.bmp")
                        Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewTextureMode.dds")
                        err = True
                        ' Clearing TextBox4 makes the next click ask for the texture Mode again,
                        ' while the other five inputs keep their paths.
                        TextBox4.Text = ""
                    End If
                    ' bmp6 is reused for the next Mode image, so it must be released before the
                    ' next New Bitmap, which reads a different .bmp.
                    bmp6.Dispose()

                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBumpMode.dds")
                    bmp6 = New Bitmap(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBumpMode.dds.bmp")
                    ' A 256 x 128 bump Mode image passes. A 256 x 256 image fails on Height <>
                    ' 128.
                    If (bmp6.Width <> 256) And (bmp6.Height <> 128) Or (bmp6.Width <> 256) Or (bmp6.Height <> 128) Then
                        MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                        bmp6.Dispose()
                        Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBumpMode.dds.bmp")
                        Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewBumpMode.dds")
                        err = True
                        TextBox5.Text = ""
                    End If
                    ' This releases the bump Mode bitmap before bmp6 is loaded with the highlight
                    ' Mode image.
                    bmp6.Dispose()

                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTextureMode.dds")
                    bmp6 = New Bitmap(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTextureMode.dds.bmp")
                    ' The highlight Mode image gets the same fixed test, and the list index plays
                    ' no part in it.
                    If (bmp6.Width <> 256) And (bmp6.Height <> 128) Or (bmp6.Width <> 256) Or (bmp6.Height <> 128) Then
                        MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                        bmp6.Dispose()
                        Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTextureMode.dds.bmp")
                        Kill(Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTextureMode.dds")
                        err = True
                        TextBox6.Text = ""
                    End If
#End Region
                    ' All six checks ran before this point, so err is False only if every main
                    ' image and every Mode image passed.
                    If err = False Then
                        SplitContainer1.SendToBack()
                        Panel1.BringToFront()
                        ' BootPrw.HD takes the six copies in text box order: texture, bump,
                        ' highlight, then their three Mode forms. The list index and panel list
                        ' come after them.
                        MainForm.BootPrw.HD(Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Boot-Perview\NewTexture.dds", Application.StartupPath & "\docs\Temp\Boot-Perview\NewBump.dds", Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTexture.dds", Application.StartupPath & "\docs\Temp\Boot-Perview\NewTextureMode.dds", Application.StartupPath & "\docs\Temp\Boot-Perview\NewBumpMode.dds", Application.StartupPath & "\docs\Temp\Boot-Perview\NewHTextureMode.dds", Bootperview_DataBox.SelectedIndex, MainForm.List_BootPrw_Panel)
                        ' The pack runs only after HD has received all six copies. Save below then
                        ' copies the .zlib from the Boot-Perview folder.
                        W2.Winsar_Pack(Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin.unzlib")
                        If Manager.Save("Save Edited Boot-Perview File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Boot-Perview\File.Bin.unzlib.zlib") = True Then
                            MainForm.Manager.CreateNotify("Successfull Edited Boot-Perview File Save", 5000, ToolTipIcon.Info)
                            closeF = True
                            ' lblBootPrwSaveData is set only when the save dialog returned True.
                            MainForm.lblBootPrwSaveData.Text = "Yes"
                            Me.Close()
                        Else
                            SplitContainer1.BringToFront()
                            Panel1.SendToBack()
                        End If
                    End If
                    ' This releases the highlight Mode bitmap, which is the last image bmp6 held.
                    bmp6.Dispose()
                End If
            ' Glove keeps square sizes in its checks, from 1024 x 1024 down to 128, and loads all
            ' three images through bmp6.
            Case Is = "6"

                ' Glove needs the same three picks as ball and boot, with the same messages.
                If TextBox1.Text = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Then
                    If TextBox1.Text = "" Then
                        MsgBox("Please Set The Texture", MsgBoxStyle.Critical, "Texture Open ...")
                    End If
                    If TextBox2.Text = "" Then
                        MsgBox("Please Set The Bump", MsgBoxStyle.Critical, "Bump Open ...")
                    End If
                    If TextBox3.Text = "" Then
                        MsgBox("Please Set The Highlight Texture", MsgBoxStyle.Critical, "HighlightTexture Open ...")
                    End If
                Else
#Region "New Texture BMP"
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds")
                    ' bmp6 is loaded three times in turn here, and each load is disposed before
                    ' the next.
                    bmp6 = New Bitmap(Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds.bmp")
                    Select Case Glove_DataBox.SelectedIndex
                        Case Is = 0
                            ' Glove index 0 is a square 1024, unlike boot's 1024 x 512, so a 1024
                            ' x 512 texture is refused here on Height <> 1024.
                            If (bmp6.Width <> 1024) And (bmp6.Height <> 1024) Or (bmp6.Width <> 1024) Or (bmp6.Height <> 1024) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 1
                            If (bmp6.Width <> 512) And (bmp6.Height <> 512) Or (bmp6.Width <> 512) Or (bmp6.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 2
                            If (bmp6.Width <> 256) And (bmp6.Height <> 256) Or (bmp6.Width <> 256) Or (bmp6.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                        Case Is = 3
                            If (bmp6.Width <> 128) And (bmp6.Height <> 128) Or (bmp6.Width <> 128) Or (bmp6.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds")
                                err = True
                                TextBox1.Text = ""
                            End If
                    End Select
                    ' The texture bitmap is released before bmp6 is assigned the bump's .bmp.
                    bmp6.Dispose()
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Glove\NewBump.dds")
                    bmp6 = New Bitmap(Application.StartupPath & "\docs\Temp\Glove\NewBump.dds.bmp")
                    Select Case Glove_DataBox.SelectedIndex
                        Case Is = 0
                            If (bmp6.Width <> 1024) And (bmp6.Height <> 1024) Or (bmp6.Width <> 1024) Or (bmp6.Height <> 1024) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 1
                            If (bmp6.Width <> 512) And (bmp6.Height <> 512) Or (bmp6.Width <> 512) Or (bmp6.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 2
                            If (bmp6.Width <> 256) And (bmp6.Height <> 256) Or (bmp6.Width <> 256) Or (bmp6.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                        Case Is = 3
                            If (bmp6.Width <> 128) And (bmp6.Height <> 128) Or (bmp6.Width <> 128) Or (bmp6.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid Bump Size , Your Opened Bump Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewBump.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewBump.dds")
                                err = True
                                TextBox2.Text = ""
                            End If
                    End Select
                    ' The bump bitmap is released before bmp6 loads the highlight.
                    bmp6.Dispose()
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds")
                    bmp6 = New Bitmap(Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds.bmp")
                    Select Case Glove_DataBox.SelectedIndex
                        Case Is = 0
                            If (bmp6.Width <> 1024) And (bmp6.Height <> 1024) Or (bmp6.Width <> 1024) Or (bmp6.Height <> 1024) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 1
                            If (bmp6.Width <> 512) And (bmp6.Height <> 512) Or (bmp6.Width <> 512) Or (bmp6.Height <> 512) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 2
                            If (bmp6.Width <> 256) And (bmp6.Height <> 256) Or (bmp6.Width <> 256) Or (bmp6.Height <> 256) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                        Case Is = 3
                            If (bmp6.Width <> 128) And (bmp6.Height <> 128) Or (bmp6.Width <> 128) Or (bmp6.Height <> 128) Then
                                MainForm.Manager.CreateNotify("Invalid HTexture Size , Your Opened HTexture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                                bmp6.Dispose()
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds.bmp")
                                Kill(Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds")
                                err = True
                                TextBox3.Text = ""
                            End If
                    End Select
#End Region
                    If err = False Then
                        SplitContainer1.SendToBack()
                        Panel1.BringToFront()
                        ' Glove.HD takes the same argument order as Ball.HD and Boot.HD: unpacked
                        ' file, texture, bump, highlight, list index, panel list.
                        MainForm.Glove.HD(Application.StartupPath & "\docs\Temp\Glove\File.Bin.unzlib", Application.StartupPath & "\docs\Temp\Glove\NewTexture.dds", Application.StartupPath & "\docs\Temp\Glove\NewBump.dds", Application.StartupPath & "\docs\Temp\Glove\NewHTexture.dds", Glove_DataBox.SelectedIndex, MainForm.List_Glove_Panel)
                        W2.Winsar_Pack(Application.StartupPath & "\docs\Temp\Glove\File.Bin.unzlib")
                        If Manager.Save("Save Edited Glove File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Glove\File.Bin.unzlib.zlib") = True Then
                            MainForm.Manager.CreateNotify("Successfull Edited Glove File Save", 5000, ToolTipIcon.Info)
                            closeF = True
                            MainForm.lblGloveSaveData.Text = "Yes"
                            Me.Close()
                        Else
                            SplitContainer1.BringToFront()
                            Panel1.SendToBack()
                        End If
                    End If
                    ' This releases the highlight, the last image bmp6 held. If the highlight's
                    ' check failed, it was already disposed there.
                    bmp6.Dispose()
                End If
            ' The turf has one size only, and it skips the pack step.
            Case Is = "7"
                ' Turf needs only the texture, as face and hair do.
                If TextBox1.Text = "" Then
                    MsgBox("Please Set The Texture", MsgBoxStyle.Critical)
                Else

#Region "New Texture BMP"
                    ' The conversion must write NewTexture.dds.bmp in the Truf folder, because the
                    ' next line opens that file.
                    W1.Winsar_DDS2BMP(Application.StartupPath & "\docs\Temp\Truf\NewTexture.dds")
                    bmp7 = New Bitmap(Application.StartupPath & "\docs\Temp\Truf\NewTexture.dds.bmp")
                    ' 4096 x 2048 is the only turf size accepted, which matches the single item in
                    ' Truf_DataBox.
                    If (bmp7.Width <> 4096) And (bmp7.Height <> 2048) Or (bmp7.Width <> 4096) Or (bmp7.Height <> 2048) Then
                        MainForm.Manager.CreateNotify("Invalid Texture Size , Your Opened Texture Deleted " & vbCrLf & "Please Set The Size As Like As Selected In The Box", 5000, ToolTipIcon.Warning)
                        bmp7.Dispose()
                        ' Both copies are deleted here too. The order does not matter because bmp7
                        ' was already disposed.
                        Kill(Application.StartupPath & "\docs\Temp\Truf\NewTexture.dds")
                        Kill(Application.StartupPath & "\docs\Temp\Truf\NewTexture.dds.bmp")
                        err = True
                        TextBox1.Text = ""
                    End If
#End Region
                    ' A rejected turf texture skips Truf.HD and the save, and leaves File.Bin in
                    ' the Truf folder as it was.
                    If err = False Then
                        SplitContainer1.SendToBack()
                        Panel1.BringToFront()
                        ' The turf edits File.Bin directly, with no unpacked file and no call to
                        ' Winsar_Pack.
                        MainForm.Truf.HD(Application.StartupPath & "\docs\Temp\Truf\File.Bin", Application.StartupPath & "\docs\Temp\Truf\NewTexture.dds", MainForm.List_Truf_Panel)
                        ' Save copies the edited File.Bin itself.
                        If Manager.Save("Save Edited Truf File", "Binary Pes File (*.Bin)|*.Bin", Application.StartupPath & "\docs\Temp\Truf\File.Bin") = True Then
                            MainForm.Manager.CreateNotify("Successfull Edited Truf File Save", 5000, ToolTipIcon.Info)
                            closeF = True
                            ' The turf label is set only after a confirmed save.
                            MainForm.lblTrufSaveData.Text = "Yes"
                            Me.Close()
                        Else
                            ' On cancel, the File.Bin that Truf.HD just worked on stays in the
                            ' Truf folder, and a later click runs Truf.HD on it again.
                            SplitContainer1.BringToFront()
                            Panel1.SendToBack()
                        End If
                    End If
                    ' bmp7 is disposed here on every path that created it. After a failed check it
                    ' had already been disposed.
                    bmp7.Dispose()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' These are the file dialogs used by this form. Both methods are Shared and are called through
    ''' the class name.
    ''' </summary>
    Public Class Manager
        ''' <summary>
        ''' Nothing is returned, so the caller learns of a pick only through TxtPath. If the dialog
        ''' is cancelled, TxtPath and any earlier copy stay as they were.
        ''' </summary>
        Public Shared Function Open(ByVal Title As String, ByVal Filter As String, ByVal TxtPath As TextBox, ByVal CopyPath As String, Optional ByVal Copy As Boolean = True)
            ' When Copy is False, nothing is copied and CopyPath is ignored.
            If Copy = False Then CopyPath = ""
            ' Each call creates its own dialog, so nothing from an earlier pick, such as the last
            ' file name, carries over into this one.
            With New OpenFileDialog
                .Title = Title
                .Filter = Filter
                If .ShowDialog = DialogResult.OK Then
                    ' The text box shows the user's own file, and all later work uses the copy at
                    ' CopyPath.
                    TxtPath.Text = .FileName
                    ' CopyPath is a fixed name for each kind and slot, so each new pick is copied
                    ' to the same name that Start reads for that slot.
                    If Copy = True Then FileCopy(.FileName, CopyPath)
                End If
            End With
        End Function
        ''' <summary>
        ''' This returns True after copying to the chosen file. On cancel it falls off the end and
        ''' returns Nothing, which does not equal True at the callers.
        ''' </summary>
        Public Shared Function Save(ByVal Title As String, ByVal Filter As String, ByVal OriginalPath As String)
            ' The file chosen in the dialog is the only destination, and OriginalPath names the
            ' temp file that is copied there.
            With New SaveFileDialog
                .Title = Title
                .Filter = Filter
                ' Only OK copies anything. Any other result skips the copy and reaches the end of
                ' the function.
                If .ShowDialog = DialogResult.OK Then
                    ' The temp file stays in place after the copy, so a later save can copy it
                    ' again.
                    FileCopy(OriginalPath, .FileName)
                    ' True is the only value this function returns explicitly, and every caller
                    ' compares the result with True.
                    Return True
                End If
            End With
        End Function
    End Class

End Class
