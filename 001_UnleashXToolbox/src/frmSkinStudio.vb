''' <summary>
''' A skin editor form that gathers the settings of a dashboard skin and writes them as skin.xml,
''' plus image and font files, into a folder the user picks; it can also read such a skin.xml back.
''' The position and size boxes are shared, and each "set" button copies their current values into
''' its own field group (menu, preview video, game icon, extra image). Text and image items are kept
''' as ready-made XML lines in two list boxes and written out unchanged. Background pictures are
''' re-encoded as JPEG under the startup folder's temp directory and copied out by Make Skin. The
''' companion preview form is drawn on and docked beside this one through its default instance and
''' two timers.
''' </summary>
Public Class frmSkinStudio
    ''' <summary>
    ''' The shared default instance that DefInstance hands out; it is created on first use.
    ''' </summary>
    Private Shared m_vb6FormDefInstance As frmSkinStudio
    ''' <summary>
    ''' Set to True only while the DefInstance getter constructs a new form.
    ''' </summary>
    Private Shared m_InitializingDefInstance As Boolean
    Public Shared textFont = New Object
    ''' <summary>
    ''' The brush is shared by every instance and starts white. btnColor_Click changes its color in
    ''' place rather than replacing it.
    ''' </summary>
    Public Shared textBrush As New SolidBrush(System.Drawing.Color.White)
    ''' <summary>
    ''' Numbers the copied extra images img0.png, img1.png and so on. It goes up on every Add click,
    ''' even when no file was copied, and starts again at 0 in each new form instance.
    ''' </summary>
    Dim pix As Integer = 0

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The getter builds a fresh form when none exists or the previous one was disposed. A reopened
    ''' studio therefore starts with every field back at its initial value.
    ''' </summary>
    Public Shared Property DefInstance() As frmSkinStudio
        Get
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmSkinStudio
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmSkinStudio)
            m_vb6FormDefInstance = Value
        End Set
    End Property

    ''' <summary>
    ''' This only fills the path box. btnImgAdd_Click reads that box later.
    ''' </summary>
    Public Sub btnImg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImg.Click
        ofdSkin.Filter = "Images files|*.png;*.jpg"
        If ofdSkin.ShowDialog = DialogResult.OK Then
            txtImg.Text = ofdSkin.FileName
        End If
    End Sub

    Public Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ' All five boxes must be non-empty. Position and text are taken from the boxes, but the
        ' preview is drawn with the shared brush, not with the txtHex text.
        If txtPosX.Text <> "" And txtPosY.Text <> "" And txtHex.Text <> "" And txtText.Text <> "" And cmbAlign.Text <> "" Then
            frmSkinPreview.DefInstance.DrawText(txtText.Text, textBrush, CInt(txtPosX.Text), CInt(txtPosY.Text))
            ' This string is written verbatim into skin.xml by btnMake_Click. Only Source goes
            ' through SecurityElement.Escape; the other values are inserted as typed.
            lstItems.Items.Add("<Text Left=" & Chr(34) & txtPosX.Text & Chr(34) & " Top=" & Chr(34) & txtPosY.Text & Chr(34) & " Align=" & Chr(34) & cmbAlign.Text & Chr(34) & " Color=" & Chr(34) & txtHex.Text & Chr(34) & " Source=" & Chr(34) & System.Security.SecurityElement.Escape(txtText.Text) & Chr(34) & "></Text>")
        Else
            MsgBox("You must give the position, color, and string", MsgBoxStyle.OKOnly, "Missing Information")
        End If
    End Sub
    ''' <summary>
    ''' "null" marks a font that was never chosen. btnMake_Click tests for it before copying the
    ''' font and before writing its element.
    ''' </summary>
    Dim menfont As String = "null"
    Dim NfoFont As String = "null"
    Dim color As String
    ''' <summary>
    ''' A value of -1 means "not yet set". The set buttons assign X, Y, width and height together,
    ''' so btnMake_Click only tests X and Height of each group.
    ''' </summary>
    Dim MenPosX As Integer = -1
    Dim MenPosY As Integer = -1
    Dim MenWidth As Integer = -1
    Dim MenHeight As Integer = -1
    ''' <summary>
    ''' This starts as Nothing. VB's string comparison treats Nothing as equal to "", so
    ''' btnMake_Click's = "" test also catches a color that was never picked.
    ''' </summary>
    Dim MenTxtColor As String
    Dim MenATxtColor As String
    Dim VidPosX As Integer = -1
    Dim VidPosY As Integer = -1
    Dim VidWidth As Integer = -1
    Dim VidHeight As Integer = -1
    Dim VidAudio As Boolean = False
    ''' <summary>
    ''' An empty name means none is given yet; btnImgAdd_Click then asks for one.
    ''' </summary>
    Dim SkinName As String = ""
    Dim Author As String
    Dim Version As Double
    Dim iconposx As Integer = -1
    Dim iconposy As Integer = -1
    Dim iconheight As Integer = -1
    Dim iconwidth As Integer = -1

    ''' <summary>
    ''' Packs the channels as r*65536 + g*256 + b, writes the sum in hex and left-pads it to six
    ''' digits. For example, r=255, g=128, b=0 gives 16744448, which is "FF8000", while r=0, g=0,
    ''' b=15 gives "F", padded to "00000F". Callers prepend "0xFF" as a full alpha byte.
    ''' </summary>
    Public Function VBHexColor(ByVal r As Long, ByVal g As Long, ByVal b As Long) As String
        Dim hexValue As String = Hex(b + (256 * (g + (256 * r))))
        Return hexValue.PadLeft(6, "0"c)
    End Function
    ''' <summary>
    ''' Copies a file into the skin's folder over an earlier copy. A file that already is the
    ''' target stays as it is: copying a file onto itself empties it under Mono.
    ''' </summary>
    Private Sub CopyToSkin(ByVal source As String, ByVal target As String)
        ' Both paths are made absolute first, so a relative and an absolute spelling of the same
        ' file compare equal.
        If IO.Path.GetFullPath(source) <> IO.Path.GetFullPath(target) Then
            IO.File.Copy(source, target, True)
        End If
    End Sub
    Public Sub btnMake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMake.Click
        ' The checks run in order: name, version and author first, then the two menu colors, then
        ' the three rectangles. Only the first failing check shows its message. txtVersion only
        ' ever holds numeric or empty text, because txtVersion_TextChanged clears anything else.
        If txtSName.Text = "" Or txtAuthor.Text = "" Or txtVersion.Text = "" Then
            MsgBox("Please Enter Name, Version, And Author.", MsgBoxStyle.OKOnly, "Error")
        ElseIf MenTxtColor = "" Or MenATxtColor = "" Then
            MsgBox("Please Select colors for the menu items.", MsgBoxStyle.OKOnly, "Choose Colors")
        ElseIf MenPosX = -1 Or MenHeight = -1 Or iconposx = -1 Or iconheight = -1 Or VidPosX = -1 Or VidHeight = -1 Then
            MsgBox("Make Sure you've selected the size and placement for the menu, icon, and preview", MsgBoxStyle.OKOnly, "Error")
        Else
            ' The dialog is modal. SkinSavePath, read as soon as it closes, decides whether
            ' anything is written; when it is empty, nothing happens and no message appears.
            Dim savestuff As frmSaveToDirectory = New frmSaveToDirectory
            savestuff.ShowDialog()
            If SkinSavePath <> "" Then
                SkinName = txtSName.Text
                Author = txtAuthor.Text
                ' The version is stored as a Double, so "1.0" is later written as "1".
                Version = CDbl(txtVersion.Text)
                ' The three temp images come from btnBGImage_Click, btnFileM_Click and
                ' btnLoading_Click. A missing one is skipped, but skin.xml still names bg.jpg,
                ' fmbg.jpg and ls.jpg.
                If IO.File.Exists(Application.StartupPath & "/temp/bg.jpg") Then
                    ' CopyToSkin replaces what an earlier Make Skin left in the folder. The same
                    ' applies to every copy in this block.
                    CopyToSkin(Application.StartupPath & "/temp/bg.jpg", SkinSavePath & "/bg.jpg")
                End If
                If IO.File.Exists(Application.StartupPath & "/temp/fmbg.jpg") Then
                    CopyToSkin(Application.StartupPath & "/temp/fmbg.jpg", SkinSavePath & "/fmbg.jpg")
                End If
                If IO.File.Exists(Application.StartupPath & "/temp/ls.jpg") Then
                    CopyToSkin(Application.StartupPath & "/temp/ls.jpg", SkinSavePath & "/ls.jpg")
                End If
                ' Fonts are copied under the fixed names menu.xpr and info.xpr, whatever their own
                ' names, because skin.xml refers to those names. After a load, the font path
                ' points into the loaded skin's folder, so saving back to that folder reaches
                ' CopyToSkin's same-file case.
                If menfont <> "null" And IO.File.Exists(menfont) Then
                    CopyToSkin(menfont, SkinSavePath & "/menu.xpr")
                End If
                If NfoFont <> "null" And IO.File.Exists(NfoFont) Then
                    CopyToSkin(NfoFont, SkinSavePath & "/info.xpr")
                End If
                ' The images that Add copied under C:\UnleashXSkins\<SkinName> go with the skin.
                If IO.Directory.Exists("C:/UnleashXSkins/" & SkinName) Then
                    ' Every file in that folder is copied, not only the ones listed in lstImg.
                    For Each imageFile As String In IO.Directory.GetFiles("C:/UnleashXSkins/" & SkinName)
                        CopyToSkin(imageFile, SkinSavePath & "/" & IO.Path.GetFileName(imageFile))
                    Next
                End If

                Dim SkinFile As IO.TextWriter
                ' CreateText replaces any existing skin.xml. The document is built as plain text,
                ' so element nesting depends entirely on the order of the WriteLine calls below.
                SkinFile = IO.File.CreateText(SkinSavePath & "/skin.xml")
                SkinFile.WriteLine("<Skin Name=" & Chr(34) & System.Security.SecurityElement.Escape(SkinName) & Chr(34) & ">")
                SkinFile.WriteLine("<Information>")
                SkinFile.WriteLine("<Author>" & System.Security.SecurityElement.Escape(Author) & "</Author>")
                SkinFile.WriteLine("<Copyright>" & Year(Date.Today) & " Skinned by " & System.Security.SecurityElement.Escape(Author) & "</Copyright>")
                SkinFile.WriteLine("<Version>" & Version & "</Version>")
                SkinFile.WriteLine("</Information>")
                ' Concatenating a Boolean writes "True" or "False". btnLoad_Click turns these back
                ' into check states with CBool.
                SkinFile.WriteLine("<Main globe=" & Chr(34) & chkGlobe.Checked & Chr(34) & " Orb=" & Chr(34) & chkOrb.Checked & Chr(34) & ">")
                If NfoFont <> "null" Then
                    SkinFile.WriteLine("<InfoFont>info.xpr</InfoFont>")
                End If
                SkinFile.WriteLine("<Background EnableAudio=" & Chr(34) & chkBGAudio.Checked & Chr(34) & ">bg.jpg</Background>")
                SkinFile.WriteLine("<Menu smooth=" & Chr(34) & chkSmooth.Checked & Chr(34) & " ShowArrows=" & Chr(34) & chkArrows.Checked & Chr(34) & " ShowIcon=" & Chr(34) & chkIcon.Checked & Chr(34) & " Rotate=" & Chr(34) & chkrotate.Checked & Chr(34) & ">")
                ' Position is written inside Menu; btnLoad_Click takes any Position element as the
                ' menu rectangle.
                SkinFile.WriteLine("<Position left=" & Chr(34) & MenPosX & Chr(34) & " Top=" & Chr(34) & MenPosY & Chr(34) & " Width=" & Chr(34) & MenWidth & Chr(34) & " Height=" & Chr(34) & MenHeight & Chr(34) & " />")
                SkinFile.WriteLine("<Preview EnableAudio=" & Chr(34) & chkVidAudio.Checked & Chr(34) & " left=" & Chr(34) & VidPosX & Chr(34) & " Top=" & Chr(34) & VidPosY & Chr(34) & " Width=" & Chr(34) & VidWidth & Chr(34) & " Height=" & Chr(34) & VidHeight & Chr(34) & " />")
                If menfont <> "null" Then
                    SkinFile.WriteLine("<Font>menu.xpr</Font>")
                End If
                Dim i As Integer = 0
                ' Menu closes before the text and image items, so those items sit directly inside
                ' Main.
                SkinFile.WriteLine("</Menu>")
                ' Each item is already a complete element, so it is written unchanged.
                Do While i < lstItems.Items.Count
                    SkinFile.WriteLine(lstItems.Items(i))
                    i = i + 1
                Loop
                i = 0
                Do While i < lstImg.Items.Count
                    SkinFile.WriteLine(lstImg.Items(i))
                    i = i + 1
                Loop
                ' The game icon follows the user images. btnLoad_Click recognises it by
                ' Source="GameIcon".
                SkinFile.WriteLine("<Image Top=" & Chr(34) & iconposy & Chr(34) & " Left=" & Chr(34) & iconposx & Chr(34) & " width=" & Chr(34) & iconwidth & Chr(34) & " Height=" & Chr(34) & iconheight & Chr(34) & " Source=" & Chr(34) & "GameIcon" & Chr(34) & "/>")
                ' This element has a Source, but not GameIcon, so btnLoad_Click neither loads it
                ' nor lists it.
                SkinFile.WriteLine("<Image Source=" & Chr(34) & "GamePreview" & Chr(34) & "/>")
                SkinFile.WriteLine("</Main>")
                SkinFile.WriteLine("<FileManager>")
                SkinFile.WriteLine("<Background>fmbg.jpg</Background>")
                SkinFile.WriteLine("</FileManager>")
                SkinFile.WriteLine("<LoadingScreen ShowInfo=" & Chr(34) & chkLs.Checked & Chr(34) & ">")
                SkinFile.WriteLine("<Background>ls.jpg</Background>")
                SkinFile.WriteLine("</LoadingScreen>")
                SkinFile.WriteLine("<ColorScheme>")
                ' Colors are written as "0xFF" followed by six hex digits, as VBHexColor builds
                ' them.
                SkinFile.WriteLine("<MENU_TEXTCOLOR>" & MenTxtColor & "</MENU_TEXTCOLOR>")
                SkinFile.WriteLine("<MENU_ACTIVETEXTCOLOR>" & MenATxtColor & "</MENU_ACTIVETEXTCOLOR>")
                SkinFile.WriteLine("</ColorScheme>")
                SkinFile.WriteLine("</Skin>")
                ' Closing the writer flushes the text to disk.
                SkinFile.Close()
                MsgBox("Skin created successfully in " & SkinSavePath & "\" & " !", MsgBoxStyle.OKOnly, "Creation Successful!")
            End If
        End If
    End Sub

    Public Sub btnImgAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImgAdd.Click
        If SkinName = "" Then
            ' The name is fixed here, shown in the name box and locked there once given, so all
            ' later images land in the same folder.
            SkinName = InputBox("Please enter a name for your skin.", "Name")
            txtSName.Text = SkinName
            txtSName.ReadOnly = SkinName <> ""
        End If
        If Not IO.Directory.Exists("C:/UnleashXSkins/") Then
            IO.Directory.CreateDirectory("C:/UnleashXSkins/")
        End If
        ' Images are copied under C:\UnleashXSkins\<SkinName>; Make Skin copies them on into the
        ' folder picked then.
        If Not IO.Directory.Exists("C:/UnleashXSkins/" & SkinName) Then
            IO.Directory.CreateDirectory("C:/UnleashXSkins/" & SkinName)
        End If
        ' If the path box does not name an existing file, nothing is copied or listed, but pix
        ' still advances.
        If IO.File.Exists(txtImg.Text) Then
            ' The older file with this number is deleted first because File.Copy without overwrite
            ' fails on an existing target. Numbering restarts at 0 per form instance, so earlier
            ' images in the same folder get replaced.
            If IO.File.Exists("C:/UnleashXSkins/" & SkinName & "/img" & pix & ".png") Then
                IO.File.Delete("C:/UnleashXSkins/" & SkinName & "/img" & pix & ".png")
            End If
            ' The copy always gets a .png name; a .jpg source keeps its bytes unchanged.
            IO.File.Copy(txtImg.Text, "C:/UnleashXSkins/" & SkinName & "/img" & pix & ".png")
            ' Position and size come from btnImgPos_Click and are 0 if it never ran. Opacity is
            ' taken as typed. The element text is the copied file name, which Make Skin copies
            ' alongside.
            lstImg.Items.Add("<Image Opacity=" & Chr(34) & txtImgO.Text & Chr(34) & " Top=" & Chr(34) & imgy & Chr(34) & " Left=" & Chr(34) & imgx & Chr(34) & " Width=" & Chr(34) & imgw & Chr(34) & " Height=" & Chr(34) & imgh & Chr(34) & ">img" & pix & ".png" & "</Image>")
        End If
        pix = pix + 1
    End Sub

    Public Sub btnColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColor.Click
        ' The dialog result is ignored. On Cancel the dialog still holds its previous color, and
        ' that color is applied again.
        cdSkin.ShowDialog()
        txtColor.BackColor = cdSkin.Color
        ' textBrush is shared and is what btnAdd_Click passes to the preview, so this sets the
        ' color of text drawn afterwards.
        textBrush.Color = cdSkin.Color
        ' For example, pure green (0,255,0) gives "0xFF00FF00".
        txtHex.Text = "0xFF" & VBHexColor(cdSkin.Color.R, cdSkin.Color.G, cdSkin.Color.B)
    End Sub
    Public Sub btnMenPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenPos.Click
        ' Position comes from the shared X/Y boxes and size from W/H. Only a positive width and
        ' height are accepted; an empty box counts as 0.
        If Val(txtH.Text) > 0 And Val(txtW.Text) > 0 Then
            ' X is capped at 640 and Y at 480 by the TextChanged handlers below.
            MenPosX = CInt(txtPosX.Text)
            MenPosY = CInt(txtPosY.Text)
            MenWidth = CInt(txtW.Text)
            MenHeight = CInt(txtH.Text)
            ' lblcurPos1 is kept as "X: .. Y: .." by the position boxes' TextChanged handlers.
            lblMenPos2.Text = "Posistion: " & lblcurPos1.Text
            lblMenSize2.Text = "Size: " & MenWidth & " X " & MenHeight
        Else
            MsgBox("The area selected is not a positive value.", MsgBoxStyle.OKOnly, "Error")
        End If
    End Sub

    Public Sub frmSkinStudio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting these texts fires the TextChanged handlers, which fill the current-position
        ' labels.
        txtPosX.Text = "0"
        txtPosY.Text = "0"
        txtH.Text = "0"
        txtW.Text = "0"
        ' Docking starts on the left side, so the preview form follows this one from the start.
        btnDockLeft_Click(Nothing, Nothing)
    End Sub

    Public Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' SelectedIndex is -1 when nothing is selected, so the click then does nothing.
        If lstItems.SelectedIndex >= 0 Then
            lstItems.Items.RemoveAt(lstItems.SelectedIndex)
        End If
    End Sub

    Public Sub btnFileM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileM.Click
        ofdSkin.Filter = "PNG Images|*.png|JPG Images|*.jpg"
        If ofdSkin.ShowDialog = DialogResult.OK Then
            ' Any PNG or JPG is re-encoded as JPEG over the previous temp copy. The Using block
            ' releases the source file once the copy is saved.
            Using OpenFM As New Bitmap(ofdSkin.FileName)
                OpenFM.Save(Application.StartupPath & "/temp/fmbg.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the menu button, but an invalid size is ignored silently. The preview form
    ''' redraws its video area.
    ''' </summary>
    Public Sub btnVidPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVidPos.Click
        If Val(txtH.Text) > 0 And Val(txtW.Text) > 0 Then
            VidPosX = CInt(txtPosX.Text)
            VidPosY = CInt(txtPosY.Text)
            lblVidPos1.Text = "Posistion: " & lblCurPos2.Text
            VidWidth = CInt(txtW.Text)
            VidHeight = CInt(txtH.Text)
            lblVidSize1.Text = "Size: " & VidWidth & " X " & VidHeight
            frmSkinPreview.DefInstance.DrawPreviewVideo()
        End If
    End Sub

    Public Sub btnTextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTextColor.Click
        ' Only OK changes the color. btnMake_Click refuses to run until both menu colors are set.
        If cdSkin.ShowDialog = DialogResult.OK Then
            MenTxtColor = "0xFF" & VBHexColor(cdSkin.Color.R, cdSkin.Color.G, cdSkin.Color.B)
        End If
    End Sub

    Public Sub btnATextColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnATextColor.Click
        If cdSkin.ShowDialog = DialogResult.OK Then
            MenATxtColor = "0xFF" & VBHexColor(cdSkin.Color.R, cdSkin.Color.G, cdSkin.Color.B)
        End If
    End Sub

    Public Sub btnIconPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIconPos.Click
        ' An invalid size is ignored silently. A valid one is also drawn on the preview form.
        If Val(txtH.Text) > 0 And Val(txtW.Text) > 0 Then
            iconposx = CInt(txtPosX.Text)
            iconposy = CInt(txtPosY.Text)
            lbliconpos1.Text = "Posistion: " & lblcurpos3.Text
            iconwidth = CInt(txtW.Text)
            iconheight = CInt(txtH.Text)
            lbliconsize1.Text = "Size: " & iconwidth & " X " & iconheight
            frmSkinPreview.DefInstance.DrawIcon()
        End If
    End Sub

    Public Sub btnNfoFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNfoFont.Click
        ofdSkin.Filter = "xpr files|*.xpr"
        If ofdSkin.ShowDialog = DialogResult.OK Then
            ' Only the path is kept; btnMake_Click copies the file as info.xpr.
            NfoFont = ofdSkin.FileName
            txtNfoFont.Text = ofdSkin.FileName
        End If
    End Sub

    Public Sub btnMenFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenFont.Click
        ofdSkin.Filter = "xpr files|*.xpr"
        If ofdSkin.ShowDialog = DialogResult.OK Then
            ' Only the path is kept; btnMake_Click copies the file as menu.xpr.
            menfont = ofdSkin.FileName
            txtMenFont.Text = ofdSkin.FileName
        End If
    End Sub

    Public Sub btnBGImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBGImage.Click
        ofdSkin.Filter = "PNG Images|*.png|JPG Images|*.jpg"
        If ofdSkin.ShowDialog = DialogResult.OK Then
            Dim OpenBG As Image
            Using Original As New Bitmap(ofdSkin.FileName)
                ' GetThumbnailImage returns a separate 640x480 image, stretched without keeping
                ' the aspect ratio. It stays usable after the source bitmap is disposed.
                OpenBG = Original.GetThumbnailImage(640, 480, Nothing, Nothing)
            End Using
            ' The scaled image is saved as JPEG for btnMake_Click and shown as the preview
            ' background.
            OpenBG.Save(Application.StartupPath & "/temp/bg.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            frmSkinPreview.DefInstance.imgPreview.Image = OpenBG
        End If
    End Sub
    ''' <summary>
    ''' These start at 0 and are read by btnImgAdd_Click.
    ''' </summary>
    Dim imgy As Integer, imgx As Integer, imgh As Integer, imgw As Integer

    Public Sub btnImgPos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImgPos.Click
        ' An invalid size is ignored silently. The values hold for every image added afterwards
        ' until set again.
        If Val(txtH.Text) > 0 And Val(txtW.Text) > 0 Then
            imgy = CInt(txtPosY.Text)
            imgx = CInt(txtPosX.Text)
            imgh = CInt(txtH.Text)
            imgw = CInt(txtW.Text)
            lblImgpos.Text = "Pos: " & imgx & ", " & imgy & " Size: " & imgw & " X " & imgh
        End If
    End Sub

    Public Sub btnLoading_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoading.Click
        ofdSkin.Filter = "PNG Images|*.png|JPG Images|*.jpg"
        If ofdSkin.ShowDialog = DialogResult.OK Then
            ' Unlike the main background, the loading-screen picture keeps its own size.
            Using OpenBG As New Bitmap(ofdSkin.FileName)
                OpenBG.Save(Application.StartupPath & "/temp/ls.jpg", System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        End If
    End Sub

    Public Sub txtVersion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVersion.TextChanged
        ' Any non-numeric entry, such as "1.0b", wipes the whole box, so Make Skin asks for the
        ' version again.
        If IsNumeric(txtVersion.Text) = False Then
            txtVersion.Text = ""
        End If
    End Sub

    Public Sub txtPosY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPosY.TextChanged
        ' AndAlso keeps CDbl away from non-numeric text. Assigning 480 raises this handler again,
        ' and the second pass finds nothing over 480.
        If IsNumeric(txtPosY.Text) AndAlso CDbl(txtPosY.Text) > 480 Then
            txtPosY.Text = 480
        End If
        ' All three labels carry the same text because the menu, preview and icon buttons each
        ' read a different one.
        lblcurPos1.Text = "X: " & txtPosX.Text & "  Y: " & txtPosY.Text
        lblCurPos2.Text = "X: " & txtPosX.Text & "  Y: " & txtPosY.Text
        lblcurpos3.Text = "X: " & txtPosX.Text & "  Y: " & txtPosY.Text
    End Sub

    Public Sub txtPosX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPosX.TextChanged
        If IsNumeric(txtPosX.Text) AndAlso CDbl(txtPosX.Text) > 640 Then
            txtPosX.Text = 640
        End If
        lblcurPos1.Text = "X: " & txtPosX.Text & "  Y: " & txtPosY.Text
        lblCurPos2.Text = "X: " & txtPosX.Text & "  Y: " & txtPosY.Text
        lblcurpos3.Text = "X: " & txtPosX.Text & "  Y: " & txtPosY.Text
    End Sub

    Public Sub txtH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtH.TextChanged
        If IsNumeric(txtH.Text) AndAlso CDbl(txtH.Text) > 480 Then
            ' A value over 480 becomes the room left below Y. For example, with Y=100, typing 500
            ' gives 380, while 450 stays 450.
            txtH.Text = 480 - CDbl(txtPosY.Text)
        End If
    End Sub

    Public Sub txtW_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtW.TextChanged
        If IsNumeric(txtW.Text) AndAlso CDbl(txtW.Text) > 640 Then
            ' A value over 640 becomes the room left right of X. For example, with X=200, typing
            ' 700 gives 440.
            txtW.Text = 640 - CDbl(txtPosX.Text)
        End If
    End Sub

    Public Sub txtImgO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImgO.TextChanged
        ' Opacity is thus numeric or empty when btnImgAdd_Click copies it into an image line.
        If IsNumeric(txtImgO.Text) = False Then
            txtImgO.Text = ""
        End If
    End Sub

    Public Sub lstStrings1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStrings1.DoubleClick
        ' Double-clicking a ready-made string fills the text box that btnAdd_Click reads.
        txtText.Text = lstStrings1.SelectedItem
    End Sub

    Public Sub lstStrings2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStrings2.DoubleClick
        txtText.Text = lstStrings2.SelectedItem
    End Sub

    Public Sub tmrDockUp_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDockUp.Tick
        ' Each tick moves the preview form to sit directly above this form, so it follows the
        ' studio whenever the studio moves.
        frmSkinPreview.DefInstance.Top = DefInstance.Top - frmSkinPreview.DefInstance.Height
        frmSkinPreview.DefInstance.Left = DefInstance.Left
    End Sub

    Public Sub tmrDockLeft_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDockLeft.Tick
        ' Each tick moves the preview form to sit directly left of this form, with the tops lined
        ' up.
        frmSkinPreview.DefInstance.Left = DefInstance.Left - frmSkinPreview.DefInstance.Width
        frmSkinPreview.DefInstance.Top = DefInstance.Top
    End Sub

    Public Sub btnDockLeft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDockLeft.Click
        ' Only one docking timer runs at a time, so the two never fight over the preview's
        ' position.
        tmrDockUp.Enabled = False
        tmrDockLeft.Enabled = True
    End Sub

    Public Sub btnDockUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDockUp.Click
        tmrDockLeft.Enabled = False
        tmrDockUp.Enabled = True
    End Sub

    Public Sub btnNoDock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoDock.Click
        tmrDockLeft.Enabled = False
        tmrDockUp.Enabled = False
        ' Undocking stops both timers and resets both forms to fixed sizes.
        Me.Width = 408
        frmSkinPreview.DefInstance.Height = 400
    End Sub

    Public Sub btnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoad.Click
        ofdSkin.Filter = "Skin.XML|Skin.XML"
        ofdSkin.Title = "Load Skin.XML"
        If ofdSkin.ShowDialog = DialogResult.OK Then
            ' Fields missing from the file keep their current values. For example, a skin without
            ' InfoFont leaves an earlier font choice in place.
            Dim XR As New Xml.XmlTextReader(ofdSkin.FileName)
            ' Puts back what btnMake_Click writes from, so that Make Skin writes the same skin again.
            lstItems.Items.Clear()
            lstImg.Items.Clear()
            Do While XR.Read()
                If XR.NodeType = Xml.XmlNodeType.Element Then
                    ' Element names are matched case-sensitively and exactly as btnMake_Click
                    ' writes them.
                    Select Case XR.Name
                        Case "Skin"
                            txtSName.Text = XR.GetAttribute("Name")
                        Case "Author"
                            ' ReadString returns the element's text content.
                            txtAuthor.Text = XR.ReadString()
                        Case "Version"
                            txtVersion.Text = XR.ReadString()
                        Case "Main"
                            chkGlobe.Checked = CBool(XR.GetAttribute("globe"))
                            chkOrb.Checked = CBool(XR.GetAttribute("Orb"))
                        Case "Background"
                            ' Only the main background has EnableAudio.
                            If XR.GetAttribute("EnableAudio") IsNot Nothing Then
                                chkBGAudio.Checked = CBool(XR.GetAttribute("EnableAudio"))
                            End If
                        Case "Menu"
                            chkSmooth.Checked = CBool(XR.GetAttribute("smooth"))
                            chkArrows.Checked = CBool(XR.GetAttribute("ShowArrows"))
                            chkIcon.Checked = CBool(XR.GetAttribute("ShowIcon"))
                            chkrotate.Checked = CBool(XR.GetAttribute("Rotate"))
                        Case "Position"
                            ' Each Position element overwrites the menu rectangle; Make Skin
                            ' writes only one.
                            MenPosX = CInt(XR.GetAttribute("left"))
                            MenPosY = CInt(XR.GetAttribute("Top"))
                            MenWidth = CInt(XR.GetAttribute("Width"))
                            MenHeight = CInt(XR.GetAttribute("Height"))
                        Case "Preview"
                            chkVidAudio.Checked = CBool(XR.GetAttribute("EnableAudio"))
                            VidPosX = CInt(XR.GetAttribute("left"))
                            VidPosY = CInt(XR.GetAttribute("Top"))
                            VidWidth = CInt(XR.GetAttribute("Width"))
                            VidHeight = CInt(XR.GetAttribute("Height"))
                        Case "Text"
                            ' GetAttribute returns the unescaped Source value, so escaping it
                            ' again rebuilds the same line that btnAdd_Click stores.
                            lstItems.Items.Add("<Text Left=" & Chr(34) & XR.GetAttribute("Left") & Chr(34) & " Top=" & Chr(34) & XR.GetAttribute("Top") & Chr(34) & " Align=" & Chr(34) & XR.GetAttribute("Align") & Chr(34) & " Color=" & Chr(34) & XR.GetAttribute("Color") & Chr(34) & " Source=" & Chr(34) & System.Security.SecurityElement.Escape(XR.GetAttribute("Source")) & Chr(34) & "></Text>")
                        Case "Image"
                            ' GameIcon fills the icon rectangle; an image without Source is a user
                            ' image; any other Source is skipped.
                            If XR.GetAttribute("Source") = "GameIcon" Then
                                iconposx = CInt(XR.GetAttribute("Left"))
                                iconposy = CInt(XR.GetAttribute("Top"))
                                iconwidth = CInt(XR.GetAttribute("width"))
                                iconheight = CInt(XR.GetAttribute("Height"))
                            ElseIf XR.GetAttribute("Source") Is Nothing Then
                                ' Only the listing is restored. btnMake_Click copies image files
                                ' only from C:\UnleashXSkins\<SkinName>, and this load sets the
                                ' name box, not SkinName.
                                lstImg.Items.Add("<Image Opacity=" & Chr(34) & XR.GetAttribute("Opacity") & Chr(34) & " Top=" & Chr(34) & XR.GetAttribute("Top") & Chr(34) & " Left=" & Chr(34) & XR.GetAttribute("Left") & Chr(34) & " Width=" & Chr(34) & XR.GetAttribute("Width") & Chr(34) & " Height=" & Chr(34) & XR.GetAttribute("Height") & Chr(34) & ">" & XR.ReadString() & "</Image>")
                            End If
                        Case "LoadingScreen"
                            chkLs.Checked = CBool(XR.GetAttribute("ShowInfo"))
                        Case "InfoFont"
                            ' As chosen by hand: the font file in the loaded skin's folder.
                            NfoFont = IO.Path.Combine(IO.Path.GetDirectoryName(ofdSkin.FileName), XR.ReadString())
                            txtNfoFont.Text = NfoFont
                        Case "Font"
                            ' The menu font resolves against the loaded skin's folder, the same
                            ' way as the info font.
                            menfont = IO.Path.Combine(IO.Path.GetDirectoryName(ofdSkin.FileName), XR.ReadString())
                            txtMenFont.Text = menfont
                        Case "MENU_TEXTCOLOR"
                            ' The color text is kept exactly as stored, normally "0xFF" followed
                            ' by six hex digits.
                            MenTxtColor = XR.ReadString()
                        Case "MENU_ACTIVETEXTCOLOR"
                            MenATxtColor = XR.ReadString()
                    End Select
                End If
            Loop
            ' Closing the reader releases the skin file.
            XR.Close()
        End If
    End Sub

    Public Sub frmSkinStudio_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing the studio also closes the preview form it docks and draws on.
        frmSkinPreview.DefInstance.Close()
    End Sub

    Public Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
