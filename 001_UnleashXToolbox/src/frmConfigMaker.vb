Imports System.IO

Public Class frmConfigMaker

    Public Sub frmConfigMaker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ActiveSkinPath is joined directly to "logo.jpg", so it must end with a path separator.
        ' Image.FromFile throws if the file is missing.
        Me.imgLogo.Image = Image.FromFile(modVariables.ActiveSkinPath & "logo.jpg")
    End Sub

    Public Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Public Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Create config.xml file
        Dim dlg As New SaveFileDialog

        With dlg
            .Filter = "Config.xml|Config.xml"
            .Title = "Save Config.xml File"
            ' On cancel, no file is created.
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                'Save data
                Dim outf As TextWriter
                Dim i As Integer
                ' CreateText overwrites any existing file at this path.
                outf = File.CreateText(.FileName)
                outf.WriteLine("<UnleashX>")
                outf.WriteLine("<Settings>")
                ' Field text is written verbatim with no XML escaping, so characters like < or &
                ' reach the file unchanged.
                outf.WriteLine("<MSDashBoard>" & Me.txtMsDash.Text & "</MSDashBoard>")
                ' Attribute values are concatenated as-is, so quote marks come only from the
                ' control text itself; the defaults carry them, e.g. """3""" writes MaxTries="3".
                outf.WriteLine("<Password MaxTries=" & txtBootPassMaxTries.Text & ">" & txtBootPass.Text & "</Password>")
                outf.WriteLine("<Network Enable=" & Me.cmbNetEnable.Text & " Type=" & Me.cmbNetType.Text & ">")
                outf.WriteLine("<IP>" & txtIP.Text & "</IP>")
                outf.WriteLine("<Subnet>" & txtSubnet.Text & "</Subnet>")
                outf.WriteLine("<Gateway>" & txtGateway.Text & "</Gateway>")
                outf.WriteLine("<DNS1>" & txtDNS1.Text & "</DNS1>")
                outf.WriteLine("<DNS2>" & txtDNS2.Text & "</DNS2>")
                outf.WriteLine("</Network>")
                outf.WriteLine("<FTP Enable=" & Me.cmbFTPEnable.Text & ">")
                outf.WriteLine("<User>" & txtFTPUsername.Text & "</User>")
                outf.WriteLine("<Password>" & txtFTPPassword.Text & "</Password>")
                outf.WriteLine("<Port>" & txtPort.Text & "</Port>")
                outf.WriteLine("<MaxUsers>" & txtMaxUsers.Text & "</MaxUsers>")
                outf.WriteLine("<AllowAnon>" & cmbAllowAnon.Text & "</AllowAnon>")
                outf.WriteLine("<Greeting>" & txtGreeting.Text & "</Greeting>")
                outf.WriteLine("</FTP>")
                outf.WriteLine("<Newsfeed Enable=" & cmbNewsfeedEnable.Text & " Interval=" & txtNewsfeedInterval.Text & ">")

                ' One URL element is written per list item, in list order. An empty list leaves
                ' Newsfeed with no children.
                For i = 0 To lstNFUrls.Items.Count - 1
                    outf.WriteLine("<URL>" & lstNFUrls.Items.Item(i) & "</URL>")
                Next

                outf.WriteLine("</Newsfeed>")
                outf.WriteLine("<Preference>")
                outf.WriteLine("<Games AutoLaunch=" + cmbGamesAutolaunch.Text + "/>")
                outf.WriteLine("<DVD AutoLaunch=" + cmbDvdAutolaunch.Text + ">" + txtDVDLocation.Text + "</DVD>")
                outf.WriteLine("<AudioCD AutoLaunch=" + cmbAudioCDAutoLaunch.Text + ">" + txtAudioCDLocation.Text + "</AudioCD>")
                outf.WriteLine("<Data AutoLaunch=" + cmbDataAutoLaunch.Text + "></Data>")
                outf.WriteLine("<SoundVolume>" + txtSoundVolume.Text + "</SoundVolume>")
                outf.WriteLine("<MusicVolume>" + txtMusicVolume.Text + "</MusicVolume>")
                outf.WriteLine("<EnableSoundTrack Random=" + cmbRandomSoundTrack.Text + "  MusicPath=" + txtMusicPath.Text + ">" + cmbEnableSoundtrack.Text + "</EnableSoundTrack>")
                outf.WriteLine("<UseFahrenheit>" + cmbUseFahrenheit.Text + "</UseFahrenheit>")
                outf.WriteLine("<SNTP Synchronize=" + cmbSMTPSynchro.Text + ">" + txtSMTPAddress.Text + "</SNTP>")
                outf.WriteLine("<Skin Path=" + txtSkinsPath.Text + "/>")
                outf.WriteLine("<FanSpeed>" + txtFanSpeed.Text + "</FanSpeed>")
                outf.WriteLine("<ScreenSaver Wait=" + txtScreensaverWait.Text + " Type=" + txtScreenSaverType.Text + ">")
                outf.WriteLine("<Text>" + txtScreensaverText.Text + "</Text>")
                outf.WriteLine("</ScreenSaver>")
                outf.WriteLine("<AutoTurnOff>" + txtAutoTurnOff.Text + "</AutoTurnOff> ")
                outf.WriteLine("<EnableDriveF>" + cmbEnableDriveF.Text + "</EnableDriveF>")
                outf.WriteLine("<EnableDriveG>" + cmbEnableDriveG.Text + "</EnableDriveG>")

                outf.WriteLine("</Preference>")
                outf.WriteLine("</Settings>")
                ' The menu box text is inserted verbatim inside the root, so it must hold a whole
                ' <Menu> element.
                outf.WriteLine(rtfMenu.Text)
                outf.WriteLine("</UnleashX>")
                ' Close flushes the buffered writer, so the file is complete only once this line
                ' runs.
                outf.Close()

                MsgBox("Config.XML file created successfully at " + .FileName, , "Creation Successful!")
            End If
        End With

    End Sub
End Class
