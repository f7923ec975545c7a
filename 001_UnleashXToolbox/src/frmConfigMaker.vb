' Builds an UnleashX Config.xml from the form's controls. The Save handler asks for a destination,
' then writes the settings line by line as plain text rather than through an XML library, so
' element order and nesting come entirely from the order of the WriteLine calls. Most field values
' pass through EscapeXml before being joined into elements or attributes, while the newsfeed URL
' list items and the menu box text are written as they stand. The load handler only shows the
' active skin's logo, and the handlers share no state beyond the controls.
Imports System.IO

Public Class frmConfigMaker

    Public Sub frmConfigMaker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ActiveSkinPath is joined to the file name with no separator added, so it must already
        ' end with one; Image.FromFile throws if the logo file is missing or unreadable.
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
            ' Nothing is written unless the user confirms with OK; cancelling leaves any existing
            ' file untouched.
            If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
                'Save data
                Dim outf As TextWriter
                Dim i As Integer
                ' File.CreateText replaces any file already at the chosen path rather than
                ' appending to it.
                outf = File.CreateText(.FileName)
                outf.WriteLine("<UnleashX>")
                outf.WriteLine("<Settings>")
                ' Field text goes through EscapeXml, so characters like < or & are written as
                ' entities.
                outf.WriteLine("<MSDashBoard>" & EscapeXml(Me.txtMsDash.Text) & "</MSDashBoard>")
                outf.WriteLine("<Password MaxTries=" & EscapeXml(txtBootPassMaxTries.Text) & ">" & EscapeXml(txtBootPass.Text) & "</Password>")
                outf.WriteLine("<Network Enable=" & EscapeXml(Me.cmbNetEnable.Text) & " Type=" & EscapeXml(Me.cmbNetType.Text) & ">")
                outf.WriteLine("<IP>" & EscapeXml(txtIP.Text) & "</IP>")
                outf.WriteLine("<Subnet>" & EscapeXml(txtSubnet.Text) & "</Subnet>")
                outf.WriteLine("<Gateway>" & EscapeXml(txtGateway.Text) & "</Gateway>")
                outf.WriteLine("<DNS1>" & EscapeXml(txtDNS1.Text) & "</DNS1>")
                outf.WriteLine("<DNS2>" & EscapeXml(txtDNS2.Text) & "</DNS2>")
                outf.WriteLine("</Network>")
                outf.WriteLine("<FTP Enable=" & EscapeXml(Me.cmbFTPEnable.Text) & ">")
                outf.WriteLine("<User>" & EscapeXml(txtFTPUsername.Text) & "</User>")
                outf.WriteLine("<Password>" & EscapeXml(txtFTPPassword.Text) & "</Password>")
                outf.WriteLine("<Port>" & EscapeXml(txtPort.Text) & "</Port>")
                outf.WriteLine("<MaxUsers>" & EscapeXml(txtMaxUsers.Text) & "</MaxUsers>")
                outf.WriteLine("<AllowAnon>" & EscapeXml(cmbAllowAnon.Text) & "</AllowAnon>")
                outf.WriteLine("<Greeting>" & EscapeXml(txtGreeting.Text) & "</Greeting>")
                outf.WriteLine("</FTP>")
                outf.WriteLine("<Newsfeed Enable=" & EscapeXml(cmbNewsfeedEnable.Text) & " Interval=" & EscapeXml(txtNewsfeedInterval.Text) & ">")

                ' Each list entry becomes its own URL element in list order; an empty list leaves
                ' the Newsfeed element with no children.
                For i = 0 To lstNFUrls.Items.Count - 1
                    outf.WriteLine("<URL>" & lstNFUrls.Items.Item(i) & "</URL>")
                Next

                outf.WriteLine("</Newsfeed>")
                outf.WriteLine("<Preference>")
                outf.WriteLine("<Games AutoLaunch=" + EscapeXml(cmbGamesAutolaunch.Text) + "/>")
                outf.WriteLine("<DVD AutoLaunch=" + EscapeXml(cmbDvdAutolaunch.Text) + ">" + EscapeXml(txtDVDLocation.Text) + "</DVD>")
                outf.WriteLine("<AudioCD AutoLaunch=" + EscapeXml(cmbAudioCDAutoLaunch.Text) + ">" + EscapeXml(txtAudioCDLocation.Text) + "</AudioCD>")
                outf.WriteLine("<Data AutoLaunch=" + EscapeXml(cmbDataAutoLaunch.Text) + "></Data>")
                outf.WriteLine("<SoundVolume>" + EscapeXml(txtSoundVolume.Text) + "</SoundVolume>")
                outf.WriteLine("<MusicVolume>" + EscapeXml(txtMusicVolume.Text) + "</MusicVolume>")
                outf.WriteLine("<EnableSoundTrack Random=" + EscapeXml(cmbRandomSoundTrack.Text) + "  MusicPath=" + EscapeXml(txtMusicPath.Text) + ">" + EscapeXml(cmbEnableSoundtrack.Text) + "</EnableSoundTrack>")
                outf.WriteLine("<UseFahrenheit>" + EscapeXml(cmbUseFahrenheit.Text) + "</UseFahrenheit>")
                outf.WriteLine("<SNTP Synchronize=" + EscapeXml(cmbSMTPSynchro.Text) + ">" + EscapeXml(txtSMTPAddress.Text) + "</SNTP>")
                outf.WriteLine("<Skin Path=" + EscapeXml(txtSkinsPath.Text) + "/>")
                outf.WriteLine("<FanSpeed>" + EscapeXml(txtFanSpeed.Text) + "</FanSpeed>")
                outf.WriteLine("<ScreenSaver Wait=" + EscapeXml(txtScreensaverWait.Text) + " Type=" + EscapeXml(txtScreenSaverType.Text) + ">")
                outf.WriteLine("<Text>" + EscapeXml(txtScreensaverText.Text) + "</Text>")
                outf.WriteLine("</ScreenSaver>")
                outf.WriteLine("<AutoTurnOff>" + EscapeXml(txtAutoTurnOff.Text) + "</AutoTurnOff> ")
                outf.WriteLine("<EnableDriveF>" + EscapeXml(cmbEnableDriveF.Text) + "</EnableDriveF>")
                outf.WriteLine("<EnableDriveG>" + EscapeXml(cmbEnableDriveG.Text) + "</EnableDriveG>")

                outf.WriteLine("</Preference>")
                outf.WriteLine("</Settings>")
                ' The menu box content is inserted raw between the closing Settings tag and the
                ' closing root tag, so it must already be well-formed markup for the result to
                ' parse.
                outf.WriteLine(rtfMenu.Text)
                outf.WriteLine("</UnleashX>")
                ' Closing flushes the buffered writer, so the success message below is only shown
                ' once the text is on disk.
                outf.Close()

                MsgBox("Config.XML file created successfully at " + .FileName, , "Creation Successful!")
            End If
        End With

    End Sub

    ''' <summary>
    ''' Escapes &amp;, &lt; and &gt; for the file. Quote marks stay as typed, as the attribute
    ''' boxes carry their own.
    ''' </summary>
    Private Function EscapeXml(ByVal text As String) As String
        ' Ampersands are replaced first so the entities produced for angle brackets are not
        ' escaped again; for example, a<b&c becomes a<b&amp;c and then a&lt;b&amp;c, whereas
        ' replacing < first would turn its &lt; into &amp;lt;.
        Return text.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")
    End Function
End Class
