Imports System.IO
Imports UnleashXToolbox

''' <summary>Skin Studio and its preview, as the main window opens them.</summary>
Public Class SkinStudioTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test and calls Dispose after it, so every test starts
    ''' from a freshly started main window and a newly opened studio.
    ''' </summary>
    Private ReadOnly main As frmMain = frmMain.Start()
    Private ReadOnly studio As frmSkinStudio
    Private ReadOnly preview As frmSkinPreview
    ''' <summary>
    ''' Scratch folder for the pictures, fonts and skins a test makes; Dispose deletes it with
    ''' everything in it.
    ''' </summary>
    Private ReadOnly folder As String = FtpServer.NewFolder()
    ''' <summary>
    ''' The studio writes its prepared images here (bg.jpg, fmbg.jpg, ls.jpg); Dispose deletes those
    ''' files but keeps the folder.
    ''' </summary>
    Private ReadOnly temp As String = Path.Combine(Application.StartupPath, "temp")

    Public Sub New()
        main.Show()
        ' The Skin Studio button opens both forms, and DefInstance is read only after the click,
        ' so the fields hold the instances it opened.
        main.btnSkinStudio.PerformClick()
        studio = frmSkinStudio.DefInstance
        preview = frmSkinPreview.DefInstance
    End Sub

#Region "Helpers"

    Private Function MakeImage(ByVal name As String, ByVal width As Integer, ByVal height As Integer) As String
        ' A blank PNG of the given size, which is enough for checks that only look at image
        ' dimensions.
        Dim file As String = Path.Combine(folder, name)
        Using image As New Bitmap(width, height)
            image.Save(file, Imaging.ImageFormat.Png)
        End Using
        Return file
    End Function

    Private Sub SetArea(ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer)
        ' The studio reacts to each text change and clamps to the 640x480 screen, so values read
        ' back can differ from those written.
        studio.txtPosX.Text = x.ToString
        studio.txtPosY.Text = y.ToString
        studio.txtW.Text = w.ToString
        studio.txtH.Text = h.ToString
    End Sub

    ''' <summary>Answers the colour dialog by clicking the swatch of that colour, then OK.</summary>
    Private Shared Function PickColor(ByVal wanted As Color) As Action(Of Form)
        ' The swatch is matched by ToArgb because Color equality also compares names, so
        ' Color.Blue would not equal the same colour built from its ARGB value. First throws when
        ' no swatch has the colour.
        Return Sub(f)
                   Dialogs.Raise(Dialogs.All(Of Control)(f).First(Function(c) c.GetType.Name = "SmallColorControl" AndAlso
                       DirectCast(c.GetType.GetProperty("InternalColor").GetValue(c), Color).ToArgb() = wanted.ToArgb()), "OnClick")
                   Dialogs.Press("OK")(f)
               End Sub
    End Function

    ''' <summary>Answers the folder dialog of Make Skin.</summary>
    Private Shared Function SaveTo(ByVal target As String) As Action(Of Form)
        ' Typing the path and clicking Save answers the folder prompt the studio shows before it
        ' writes a skin.
        Return Sub(f)
                   DirectCast(f, frmSaveToDirectory).txtPath.Text = target
                   DirectCast(f, frmSaveToDirectory).btnSave.PerformClick()
               End Sub
    End Function

    ''' <summary>Clicks a studio button as a user would, showing its tab first.</summary>
    Private Sub Click(ByVal button As Button)
        ' A button on a tab page has its tab brought into view first; buttons elsewhere are
        ' clicked as they are.
        If TypeOf button.Parent Is TabPage Then studio.tcMain.SelectedTab = DirectCast(button.Parent, TabPage)
        button.PerformClick()
    End Sub

    Private Sub SetAllAreas()
        ' Sets the menu, preview and game icon areas, in that order. These are the numbers
        ' MakeSkinChecksThenWritesSkinXmlWithItsFiles expects in the Position, Preview and
        ' GameIcon lines of skin.xml.
        SetArea(10, 20, 300, 200)
        Click(studio.btnMenPos)
        SetArea(400, 30, 200, 150)
        Click(studio.btnVidPos)
        SetArea(50, 60, 64, 64)
        Click(studio.btnIconPos)
    End Sub

#End Region

    <Fact>
    Public Sub ImagesForBackgroundFileManagerAndLoadingGoToTemp()
        ' The same 800x600 picture answers all three open dialogs. The background is scaled to
        ' 640x480, both in the preview and in bg.jpg, while the file manager and loading images
        ' keep their size.
        Dim picture As String = MakeImage("picture.png", 800, 600)
        Using answers As New Dialogs(Dialogs.FileName(picture, "Open"), Dialogs.FileName(picture, "Open"), Dialogs.FileName(picture, "Open"))
            Click(studio.btnBGImage)
            Click(studio.btnFileM)
            Click(studio.btnLoading)
            ' Three clicks must produce exactly three dialogs, one per click.
            Assert.Equal(3, answers.Seen.Count)
        End Using

        Assert.Equal(New Size(640, 480), preview.imgPreview.Image.Size)
        For Each made As KeyValuePair(Of String, Size) In {New KeyValuePair(Of String, Size)("bg.jpg", New Size(640, 480)),
                                                           New KeyValuePair(Of String, Size)("fmbg.jpg", New Size(800, 600)),
                                                           New KeyValuePair(Of String, Size)("ls.jpg", New Size(800, 600))}
            Using image As New Bitmap(Path.Combine(temp, made.Key))
                Assert.Equal(made.Value, image.Size)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ADragOnThePreviewFillsPositionAndSizeAt640By480()
        ' Lets the preview lay out, so box.Width and box.Height are its shown size.
        Dialogs.Pump(100)
        Dim box As PictureBox = preview.imgPreview
        Dim move As Action(Of Integer, Integer) = Sub(x, y)
                                                      Cursor.Position = box.PointToScreen(New Point(x, y))
                                                      Dialogs.Raise(box, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
                                                  End Sub
        ' From a quarter to three quarters of the box, at whatever size the program shows it.
        move(box.Width \ 4, box.Height \ 4)
        ' The raised events carry zero coordinates, so where the mouse is comes only from the real
        ' cursor placed over the box.
        move(box.Width \ 4, box.Height \ 4)
        Dialogs.Raise(box, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        ' Worked numbers: a quarter of 640x480 is 160,120, and the dragged half is 320x240. The
        ' range of 2 either side absorbs rounding between box pixels and screen pixels.
        move(box.Width * 3 \ 4, box.Height * 3 \ 4)
        Dialogs.Raise(box, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))

        ' Whole box pixels are a little more than one pixel of 640x480 each.
        Dim wanted As Integer() = {160, 120, 320, 240}
        Dim made As String() = {studio.txtPosX.Text, studio.txtPosY.Text, studio.txtW.Text, studio.txtH.Text}
        For i As Integer = 0 To 3
            Assert.InRange(CInt(made(i)), wanted(i) - 2, wanted(i) + 2)
        Next
    End Sub

    <Fact>
    Public Sub TypedPositionsAndSizesAreClamped()
        ' X and Y cap at 640 and 480.
        SetArea(700, 500, 10, 10)
        Assert.Equal({"640", "480"}, {studio.txtPosX.Text, studio.txtPosY.Text})
        ' With X 200 and Y 100, width caps at 640 - 200 = 440 and height at 480 - 100 = 380.
        SetArea(200, 100, 700, 500)
        Assert.Equal({"440", "380"}, {studio.txtW.Text, studio.txtH.Text})
        ' The position label follows the typed X and Y.
        Assert.Equal("X: 200  Y: 100", studio.lblcurPos1.Text)
        ' Version and image opacity accept only numbers; any other text is cleared.
        studio.txtVersion.Text = "one"
        studio.txtImgO.Text = "half"
        Assert.Equal({"", ""}, {studio.txtVersion.Text, studio.txtImgO.Text})
    End Sub

    <Fact>
    Public Sub OkButtonsKeepTheAreasAndRefuseANonPositiveSize()
        ' A zero width is refused with a single error message, and the menu label keeps its
        ' initial text.
        SetArea(10, 20, 0, 50)
        Using answers As New Dialogs()
            Click(studio.btnMenPos)
            Assert.Equal({"Error: The area selected is not a positive value."}, answers.Seen)
        End Using
        Assert.Equal("Position:", studio.lblMenPos2.Text)

        SetArea(10, 20, 100, 50)
        ' All three OK buttons record the same typed area into their own pair of labels.
        Click(studio.btnMenPos)
        Click(studio.btnVidPos)
        Click(studio.btnIconPos)
        Assert.Equal({"Posistion: X: 10  Y: 20", "Size: 100 X 50"}, {studio.lblMenPos2.Text, studio.lblMenSize2.Text})
        Assert.Equal({"Posistion: X: 10  Y: 20", "Size: 100 X 50"}, {studio.lblVidPos1.Text, studio.lblVidSize1.Text})
        Assert.Equal({"Posistion: X: 10  Y: 20", "Size: 100 X 50"}, {studio.lbliconpos1.Text, studio.lbliconsize1.Text})
    End Sub

    <Fact>
    Public Sub TextItemsNeedPositionColorAndString()
        studio.txtText.Text = "Time"
        ' Blue's hex value keeps its leading zeros.
        Using answers As New Dialogs(PickColor(Color.Blue))
            Click(studio.btnColor)
        End Using
        ' The chosen colour is shown both as ARGB hex text and as the back colour of the colour
        ' box.
        Assert.Equal("0xFF0000FF", studio.txtHex.Text)
        Assert.Equal(Color.Blue.ToArgb(), studio.txtColor.BackColor.ToArgb())
        ' Text items use only the position, so width and height are 0. Clearing X then makes Add
        ' refuse with one message and add nothing.
        SetArea(30, 40, 0, 0)
        studio.cmbAlign.Text = "Center"
        studio.txtPosX.Text = ""
        Using answers As New Dialogs()
            Click(studio.btnAdd)
            Assert.Equal({"Missing Information: You must give the position, color, and string"}, answers.Seen)
        End Using
        Assert.Empty(studio.lstItems.Items)

        studio.txtPosX.Text = "30"
        ' With position, colour and string all present, the item is listed as a Text element built
        ' from X, Y, alignment, hex colour and string.
        Click(studio.btnAdd)
        Assert.Equal({"<Text Left=""30"" Top=""40"" Align=""Center"" Color=""0xFF0000FF"" Source=""Time""></Text>"}, studio.lstItems.Items.Cast(Of String))

        ' Delete removes the selected item.
        studio.lstItems.SelectedIndex = 0
        Click(studio.btnDelete)
        Assert.Empty(studio.lstItems.Items)

        studio.lstStrings1.SelectedItem = "CPUTemp"
        ' Double-clicking either string list copies its selected entry into the text box.
        Dialogs.Raise(studio.lstStrings1, "OnDoubleClick")
        Assert.Equal("CPUTemp", studio.txtText.Text)
        studio.lstStrings2.SelectedIndex = 0
        Dialogs.Raise(studio.lstStrings2, "OnDoubleClick")
        Assert.Equal(studio.lstStrings2.Items(0), studio.txtText.Text)
    End Sub

    <Fact>
    Public Sub ImagesAreCopiedUnderTheSkinNameAskedOnce()
        Dim picture As String = MakeImage("picture.png", 10, 10)
        Using answers As New Dialogs(Dialogs.FileName(picture, "Open"))
            ' The file chosen in the open dialog becomes the image path shown.
            Click(studio.btnImg)
        End Using
        Assert.Equal(picture, studio.txtImg.Text)
        SetArea(5, 6, 70, 80)
        Click(studio.btnImgPos)
        Assert.Equal("Pos: 5, 6 Size: 70 X 80", studio.lblImgpos.Text)
        ' Opacity 50 and the 5,6,70,80 area end up in the second Image element asserted below.
        studio.txtImgO.Text = "50"

        Using answers As New Dialogs(Sub(f)
                                         Dialogs.All(Of TextBox)(f).Single().Text = "Mine"
                                         Dialogs.Press("OK")(f)
                                     End Sub)
            ' The first Add asks for the skin name and the second reuses it, so only one prompt is
            ' seen. Each image is copied under the next index, img0.png and then img1.png.
            Click(studio.btnImgAdd)
            Click(studio.btnImgAdd)
            Assert.Equal({"Name: "}, answers.Seen)
        End Using

        ' Dispose removes the C: folder these copies are written under.
        Assert.True(File.Exists("C:/UnleashXSkins/Mine/img0.png") And File.Exists("C:/UnleashXSkins/Mine/img1.png"))
        Assert.Equal("Mine", studio.txtSName.Text)
        ' Once the name has been asked for, the name box is locked.
        Assert.True(studio.txtSName.ReadOnly)
        Assert.Equal("<Image Opacity=""50"" Top=""6"" Left=""5"" Width=""70"" Height=""80"">img1.png</Image>", studio.lstImg.Items(1))
    End Sub

    <Fact>
    Public Sub MakeSkinChecksThenWritesSkinXmlWithItsFiles()
        ' The checks come in order: an empty name gives the first error, then missing menu colours
        ' give the second, and each click shows one message.
        studio.txtSName.Text = ""
        Using answers As New Dialogs()
            Click(studio.btnMake)
            studio.txtSName.Text = "Blue"
            Click(studio.btnMake)
            Assert.Equal({"Error: Please Enter Name, Version, And Author.", "Choose Colors: Please Select colors for the menu items."}, answers.Seen)
        End Using
        ' Blue and RGB 255,128,0 become 0xFF0000FF and 0xFFFF8000 in ColorScheme.
        Using colours As New Dialogs(PickColor(Color.Blue), PickColor(Color.FromArgb(255, 128, 0)))
            Click(studio.btnTextColor)
            Click(studio.btnATextColor)
        End Using
        Using answers As New Dialogs()
            ' With the colours set, the missing areas are the next refusal.
            Click(studio.btnMake)
            Assert.Equal({"Error: Make Sure you've selected the size and placement for the menu, icon, and preview"}, answers.Seen)
        End Using
        SetAllAreas()
        Dim picture As String = MakeImage("picture.png", 800, 600)
        Dim menuFont As String = Path.Combine(folder, "m.xpr")
        Dim infoFont As String = Path.Combine(folder, "i.xpr")
        File.WriteAllText(menuFont, "menu")
        File.WriteAllText(infoFont, "info")
        ' The background picture comes first, then the menu and info fonts; the fonts are later
        ' copied as menu.xpr and info.xpr.
        Using answers As New Dialogs(Dialogs.FileName(picture, "Open"), Dialogs.FileName(menuFont, "Open"), Dialogs.FileName(infoFont, "Open"))
            Click(studio.btnBGImage)
            Click(studio.btnMenFont)
            Click(studio.btnNfoFont)
        End Using
        Assert.Equal({menuFont, infoFont}, {studio.txtMenFont.Text, studio.txtNfoFont.Text})
        Using answers As New Dialogs(Dialogs.FileName(picture, "Open"), Sub(f)
                                                                            Dialogs.All(Of TextBox)(f).Single().Text = "Blue"
                                                                            Dialogs.Press("OK")(f)
                                                                        End Sub)
            ' An image added with no area or opacity set is written with opacity 100 and zero
            ' position and size.
            Click(studio.btnImg)
            Click(studio.btnImgAdd)
        End Using

        ' Close in the folder dialog makes nothing.
        Using answers As New Dialogs(Sub(f) DirectCast(f, frmSaveToDirectory).btnClose.PerformClick())
            ' Closing the folder prompt is the only dialog shown, and the target folder is never
            ' created.
            Click(studio.btnMake)
            Assert.Single(answers.Seen)
        End Using
        Dim target As String = Path.Combine(folder, "made", "Blue")
        Assert.False(Directory.Exists(target))

        ' A second time into the same folder replaces the first.
        For i As Integer = 1 To 2
            ' Each pass sees the folder prompt and then the success message. The second pass goes
            ' into the folder that now exists and must produce the same files.
            Using answers As New Dialogs(SaveTo(target))
                Click(studio.btnMake)
                Assert.Equal({"Type The Directory to save your skin to:: ", "Creation Successful!: Skin created successfully in " & target & "\ !"}, answers.Seen)
            End Using
        Next

        Assert.Equal({"<Skin Name=""Blue"">", "<Information>", "<Author>UX TB Creators</Author>",
                      "<Copyright>" & Today.Year & " Skinned by UX TB Creators</Copyright>", "<Version>1</Version>", "</Information>",
                      "<Main globe=""False"" Orb=""False"">", "<InfoFont>info.xpr</InfoFont>", "<Background EnableAudio=""True"">bg.jpg</Background>",
                      "<Menu smooth=""False"" ShowArrows=""False"" ShowIcon=""False"" Rotate=""False"">",
                      "<Position left=""10"" Top=""20"" Width=""300"" Height=""200"" />",
                      "<Preview EnableAudio=""False"" left=""400"" Top=""30"" Width=""200"" Height=""150"" />",
                      "<Font>menu.xpr</Font>", "</Menu>",
                      "<Image Opacity=""100"" Top=""0"" Left=""0"" Width=""0"" Height=""0"">img0.png</Image>", "<Image Top=""60"" Left=""50"" width=""64"" Height=""64"" Source=""GameIcon""/>",
                      "<Image Source=""GamePreview""/>", "</Main>", "<FileManager>", "<Background>fmbg.jpg</Background>", "</FileManager>",
                      "<LoadingScreen ShowInfo=""False"">", "<Background>ls.jpg</Background>", "</LoadingScreen>", "<ColorScheme>",
                      "<MENU_TEXTCOLOR>0xFF0000FF</MENU_TEXTCOLOR>", "<MENU_ACTIVETEXTCOLOR>0xFFFF8000</MENU_ACTIVETEXTCOLOR>",
                      "</ColorScheme>", "</Skin>"}, File.ReadAllLines(Path.Combine(target, "skin.xml")))
        ' Only these land in the target: the background, the added image, both renamed fonts and
        ' skin.xml. fmbg.jpg and ls.jpg are named in skin.xml but are not among the files.
        Assert.Equal({"bg.jpg", "img0.png", "info.xpr", "menu.xpr", "skin.xml"}, Directory.GetFiles(target).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
        ' The renamed font keeps its content.
        Assert.Equal("menu", File.ReadAllText(Path.Combine(target, "menu.xpr")))
    End Sub

    <Fact>
    Public Sub LoadSkinThenMakeSkinWritesTheSameSkin()
        ' Author, version and several flags differ from the defaults seen in the Make Skin test,
        ' so an exact round trip shows they were loaded rather than defaulted.
        Dim skin As String() = {"<Skin Name=""Loaded"">", "<Information>", "<Author>Someone</Author>",
                                "<Copyright>" & Today.Year & " Skinned by Someone</Copyright>", "<Version>2.5</Version>", "</Information>",
                                "<Main globe=""True"" Orb=""False"">", "<InfoFont>info.xpr</InfoFont>", "<Background EnableAudio=""False"">bg.jpg</Background>",
                                "<Menu smooth=""True"" ShowArrows=""False"" ShowIcon=""True"" Rotate=""True"">",
                                "<Position left=""1"" Top=""2"" Width=""3"" Height=""4"" />",
                                "<Preview EnableAudio=""True"" left=""5"" Top=""6"" Width=""7"" Height=""8"" />", "<Font>menu.xpr</Font>", "</Menu>",
                                "<Text Left=""9"" Top=""10"" Align=""Right"" Color=""0xFF00FF00"" Source=""Time""></Text>",
                                "<Text Left=""11"" Top=""12"" Align=""Left"" Color=""0xFF000000"" Source=""Date""></Text>",
                                "<Image Opacity=""50"" Top=""13"" Left=""14"" Width=""15"" Height=""16"">img0.png</Image>",
                                "<Image Top=""17"" Left=""18"" width=""19"" Height=""20"" Source=""GameIcon""/>",
                                "<Image Source=""GamePreview""/>", "</Main>", "<FileManager>", "<Background>fmbg.jpg</Background>", "</FileManager>",
                                "<LoadingScreen ShowInfo=""True"">", "<Background>ls.jpg</Background>", "</LoadingScreen>", "<ColorScheme>",
                                "<MENU_TEXTCOLOR>0xFF112233</MENU_TEXTCOLOR>", "<MENU_ACTIVETEXTCOLOR>0xFF445566</MENU_ACTIVETEXTCOLOR>",
                                "</ColorScheme>", "</Skin>"}
        Dim loaded As String = Path.Combine(folder, "skin.xml")
        File.WriteAllLines(loaded, skin)
        File.WriteAllText(Path.Combine(folder, "info.xpr"), "info")
        File.WriteAllText(Path.Combine(folder, "menu.xpr"), "menu")
        Dim target As String = Path.Combine(folder, "again")

        ' Three dialogs in all: the open dialog for the skin, the folder prompt and the success
        ' message.
        Using answers As New Dialogs(Dialogs.FileName(loaded, "Open"), SaveTo(target))
            Click(studio.btnLoad)
            Click(studio.btnMake)
            Assert.Equal(3, answers.Seen.Count)
        End Using

        ' Load followed by Make reproduces skin.xml line for line and copies both fonts from
        ' beside the loaded file.
        Assert.Equal(skin, File.ReadAllLines(Path.Combine(target, "skin.xml")))
        Assert.Equal({"info", "menu"}, {File.ReadAllText(Path.Combine(target, "info.xpr")), File.ReadAllText(Path.Combine(target, "menu.xpr"))})

        ' Made again into the folder it was loaded from, its fonts stay as they are.
        Using answers As New Dialogs(SaveTo(folder))
            Click(studio.btnMake)
            ' Saving into the loaded skin's own folder shows only the prompt and the success
            ' message. It rewrites skin.xml unchanged and leaves the font contents as they were.
            Assert.Equal(2, answers.Seen.Count)
        End Using
        Assert.Equal(skin, File.ReadAllLines(loaded))
        Assert.Equal({"info", "menu"}, {File.ReadAllText(Path.Combine(folder, "info.xpr")), File.ReadAllText(Path.Combine(folder, "menu.xpr"))})
    End Sub

    <Fact>
    Public Sub DockButtonsMoveThePreviewWithTheStudioAndCloseTakesBoth()
        ' The preview docks to the left of the studio by default, flush with its top edge; Pump
        ' gives the move time to reach the preview.
        studio.Location = New Point(600, 300)
        Dialogs.Pump(100)
        Assert.Equal(New Point(600 - preview.Width, 300), preview.Location)

        ' Dock up puts the preview directly above the studio.
        Click(studio.btnDockUp)
        Dialogs.Pump(300)
        Assert.Equal(New Point(600, 300 - preview.Height), preview.Location)

        ' No dock resizes the studio to 408 wide and the preview to 400 high, and the preview
        ' stops following the studio.
        Click(studio.btnNoDock)
        Assert.Equal(408, studio.Width)
        Assert.Equal(400, preview.Height)
        Dim stays As Point = preview.Location
        studio.Location = New Point(500, 200)
        Dialogs.Pump(300)
        Assert.Equal(stays, preview.Location)

        ' Exit closes both windows.
        Click(studio.btnExit)
        Assert.True(studio.IsDisposed And preview.IsDisposed)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The studio closes first, then main. After that, the scratch folder, the files in temp
        ' and any C: folder made by the image test are removed.
        studio.Close()
        main.Close()
        Directory.Delete(folder, True)
        ' Only the files in temp are deleted; the folder itself stays.
        For Each made As String In Directory.GetFiles(temp)
            File.Delete(made)
        Next
        If Directory.Exists("C:") Then Directory.Delete("C:", True)
    End Sub
End Class
