Imports System.IO
Imports UnleashXToolbox

''' <summary>About, Options and Config Maker, as the main window opens them.</summary>
Public Class ToolboxWindowsTests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new main window, and Dispose closes every form still open.
    ''' </summary>
    Private ReadOnly main As frmMain = frmMain.Start()
    Private ReadOnly folder As String = FtpServer.NewFolder()
    ''' <summary>
    ''' A second skin folder beside the program, created by the options test and removed in Dispose.
    ''' </summary>
    Private ReadOnly otherSkin As String = Path.Combine(Application.StartupPath, "skins", "Other")

    Public Sub New()
        main.Show()
    End Sub

    ''' <summary>
    ''' Clicks the button and returns the one open form of type T. Single throws if the click opened
    ''' none, or if an earlier one is still open, which is why the About form is closed before it is
    ''' reopened.
    ''' </summary>
    Private Function Opened(Of T As Form)(ByVal button As Button) As T
        button.PerformClick()
        Return Application.OpenForms.OfType(Of T).Single()
    End Function

    <Fact>
    Public Sub AboutShowsTheSkinsArtAndCloses()
        Dim about As frmAbout = Opened(Of frmAbout)(main.btnAbout)
        ' 354x293 is the Default skin's About art, which tells it apart from the 20x10 art of
        ' Other.
        Assert.Equal(New Size(354, 293), about.BackgroundImage.Size)
        Dialogs.Raise(about.lblClose, "OnClick")
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub OptionsListsTheSkinsAndActivatesTheSelectedOne()
        Directory.CreateDirectory(otherSkin)
        ' Distinct 20x10 art makes the active skin visible through the size of the About
        ' background.
        Using art As New Bitmap(20, 10)
            art.Save(Path.Combine(otherSkin, "AboutDialog.jpg"), Imaging.ImageFormat.Jpeg)
            art.Save(Path.Combine(otherSkin, "logo.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Dim options As frmOptions = Opened(Of frmOptions)(main.btnOptions)
        ' The names are sorted because only the set of skins is checked, not its order.
        Assert.Equal({"Default", "Other"}, options.lstSkins.Items.Cast(Of String).OrderBy(Function(s) s))

        ' Nothing selected changes nothing.
        options.btnActivateSkin.PerformClick()
        ' With nothing selected, activating leaves Default's art in place.
        Assert.Equal(New Size(354, 293), Opened(Of frmAbout)(main.btnAbout).BackgroundImage.Size)
        Application.OpenForms.OfType(Of frmAbout).Single().Close()

        options.lstSkins.SelectedItem = "Other"
        options.btnActivateSkin.PerformClick()
        ' Activating the selection sets the shared ActiveSkin, and About then loads the art of
        ' Other.
        Assert.Equal("Other", modVariables.ActiveSkin)
        Assert.Equal(New Size(20, 10), Opened(Of frmAbout)(main.btnAbout).BackgroundImage.Size)

        ' The stay-on-top box sets TopMost on both the studio and the preview, and clearing it
        ' resets both.
        options.chkSsaot.Checked = True
        Assert.True(frmSkinStudio.DefInstance.TopMost And frmSkinPreview.DefInstance.TopMost)
        options.chkSsaot.Checked = False
        Assert.False(frmSkinStudio.DefInstance.TopMost Or frmSkinPreview.DefInstance.TopMost)

        options.btnClose.PerformClick()
        Assert.True(options.IsDisposed)
    End Sub

    <Fact>
    Public Sub ConfigMakerSavesConfigXml()
        Dim maker As frmConfigMaker = Opened(Of frmConfigMaker)(main.btnConfigMaker)
        ' A value on every tab.
        maker.txtMsDash.Text = "E:\dash.xbe"
        maker.txtIP.Text = "192.168.1.50"
        ' Surrounding quotes are stripped: the quoted 15 becomes the Interval value 15, and the
        ' quoted music path is written without its quotes.
        maker.txtNewsfeedInterval.Text = """15"""
        maker.txtFTPUsername.Text = "me"
        maker.txtSoundVolume.Text = "70"
        maker.txtFanSpeed.Text = "3"
        ' Characters that XML gives a meaning to, in a text and in an attribute.
        maker.txtBootPass.Text = "X&b<ox>"
        maker.txtMusicPath.Text = """F:\R&B"""
        maker.rtfMenu.Text = "<Menu></Menu>"
        Dim target As String = Path.Combine(folder, "Config.xml")

        ' The save dialog is answered with the target path, and the confirmation message names it.
        Using answers As New Dialogs(Dialogs.FileName(target))
            maker.btnSave.PerformClick()
            Assert.Equal({"Save Config.xml File: ", "Creation Successful!: Config.XML file created successfully at " & target}, answers.Seen)
        End Using

        ' Fields left untouched come out as the maker's defaults. The characters & < > are written
        ' as entities, both in the password text and in the MusicPath attribute.
        Assert.Equal({"<UnleashX>", "<Settings>", "<MSDashBoard>E:\dash.xbe</MSDashBoard>", "<Password MaxTries=""3"">X&amp;b&lt;ox&gt;</Password>",
                      "<Network Enable=""Yes"" Type=""Static"">", "<IP>192.168.1.50</IP>", "<Subnet>255.255.255.0</Subnet>",
                      "<Gateway>192.168.0.1</Gateway>", "<DNS1>192.168.0.1</DNS1>", "<DNS2>192.168.0.7</DNS2>", "</Network>",
                      "<FTP Enable=""Yes"">", "<User>me</User>", "<Password>xbox</Password>", "<Port>21</Port>", "<MaxUsers>2</MaxUsers>",
                      "<AllowAnon>Yes</AllowAnon>", "<Greeting>Welcome to XBOX FTP Server</Greeting>", "</FTP>",
                      "<Newsfeed Enable=""False"" Interval=""15"">", "<URL>www.xbox-scene.com/xbox1data/xbox-scene.xml</URL>",
                      "<URL>www.xbins.org/xbins.xml</URL>", "</Newsfeed>", "<Preference>", "<Games AutoLaunch=""Yes""/>",
                      "<DVD AutoLaunch=""Yes"">C:\xboxdash.xbe</DVD>", "<AudioCD AutoLaunch=""Yes"">C:\xboxdash.xbe</AudioCD>",
                      "<Data AutoLaunch=""Yes""></Data>", "<SoundVolume>70</SoundVolume>", "<MusicVolume>90</MusicVolume>",
                      "<EnableSoundTrack Random=""True""  MusicPath=""F:\R&amp;B"">True</EnableSoundTrack>", "<UseFahrenheit>False</UseFahrenheit>",
                      "<SNTP Synchronize=""No"">192.168.1.1</SNTP>", "<Skin Path=""skins\""/>", "<FanSpeed>3</FanSpeed>",
                      "<ScreenSaver Wait=""60"" Type=""1"">", "<Text>My Xbox RuLeZ</Text>", "</ScreenSaver>", "<AutoTurnOff>0</AutoTurnOff> ",
                      "<EnableDriveF>True</EnableDriveF>", "<EnableDriveG>False</EnableDriveG>", "</Preference>", "</Settings>",
                      "<Menu></Menu>", "</UnleashX>"}, File.ReadAllLines(target))
        ' Parsing the file back checks that the escaping restores the typed text exactly.
        Dim config As New Xml.XmlDocument
        config.Load(target)
        Assert.Equal("X&b<ox>", config.SelectSingleNode("/UnleashX/Settings/Password").InnerText)
        Assert.Equal("F:\R&B", config.SelectSingleNode("//EnableSoundTrack/@MusicPath").Value)

        ' Cancel writes nothing.
        File.Delete(target)
        ' Cancel shows only the save dialog and leaves the folder empty.
        Using answers As New Dialogs(Dialogs.Press("Cancel"))
            maker.btnSave.PerformClick()
            Assert.Equal({"Save Config.xml File: "}, answers.Seen)
        End Using
        Assert.Empty(Directory.GetFiles(folder))

        ' Close disposes the maker.
        maker.btnClose.PerformClick()
        Assert.True(maker.IsDisposed)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' A copy of the list is iterated because closing a form removes it from
        ' Application.OpenForms.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Directory.Delete(folder, True)
        If Directory.Exists(otherSkin) Then Directory.Delete(otherSkin, True)
    End Sub
End Class
