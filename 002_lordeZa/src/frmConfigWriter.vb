''' <summary>
''' Collects background music, orb, menu text and quick-launch settings plus up to five section
''' titles and paths, and writes them as "key=value" lines to a .xbx file the user picks. The
''' section-count combo box drives both the screen and the output. Changing it resizes the form and
''' calls ChangeVisible to show only the first N sections' controls. Clicking Write reads the same
''' count again to decide how many section blocks to write. The write handler opens, fills and
''' closes file number 1 within one call.
''' </summary>
Public Class frmConfigWriter
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Windows Forms and its common dialogs need a single-threaded apartment; Application.Run shows
    ''' the form and runs its message loop until the form closes.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmConfigWriter)
    End Sub

    Private Sub btnWrite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWrite.Click
        ' The dialog is local to each click, so it starts with no folder or name remembered from
        ' an earlier save.
        Dim dlgSave As New SaveFileDialog
        Dim INumSections As Integer
        ' The filter lists only .xbx files, AddExtension appends .xbx when the typed name has no
        ' extension, and the "*.xbx" name shows that pattern in the name box.
        dlgSave.Filter = "xbx File|*.xbx"
        dlgSave.AddExtension = True
        dlgSave.FileName = "*.xbx"


        ' The count is checked before any file is opened: the loop below converts it to an Integer.
        If Not IsNumeric(cmbNbSections.Text) Then
            ' Empty or non-numeric text stops here, before the save dialog is shown, so no file is
            ' created.
            MsgBox("You didn't give the number of sections", MsgBoxStyle.OKOnly, "Error")
        ElseIf dlgSave.ShowDialog = DialogResult.OK Then

            ' OpenMode.Output creates the file or truncates an existing one, so an earlier file at
            ' the same path is replaced.
            FileOpen(1, dlgSave.FileName, OpenMode.Output)
            ' The ten fixed settings are always written first and in this order, each as the key,
            ' "=", and the control's text exactly as typed.
            PrintLine(1, "Background Music=" & cmbBackMusic.Text)
            PrintLine(1, "Use Daldavia Orb=" & cmbtHcOrb.Text)
            PrintLine(1, "Memory Text=" & txtMemMenu.Text)
            PrintLine(1, "Music Text=" & txtMusicMenu.Text)
            PrintLine(1, "HardDrive Text=" & txtHdMenu.Text)
            PrintLine(1, "Settings Text=" & txtSettMenu.Text)
            PrintLine(1, "Quick Launch A=" & txtQLA.Text)
            PrintLine(1, "Quick Launch B=" & txtQLB.Text)
            PrintLine(1, "Quick Launch X=" & txtQLX.Text)
            PrintLine(1, "Quick Launch Y=" & txtQLY.Text)

            ' The count is written as its raw text, while the loop below converts it with CType,
            ' which rounds. For example, "2.5" passes IsNumeric, writes "Total Sections=2.5" and
            ' loops from 2. A count of 0 or less writes no section blocks.
            PrintLine(1, "Total Sections=" & cmbNbSections.Text)

            ' Sections are written from the highest number down to 1, and each header is numbered
            ' one lower than its text boxes. For example, a count of 4 writes [section3] with
            ' Section 4's boxes, then [section2], [section1] and [section0] with Section 1's
            ' boxes. The combo box text is a number, checked above. A count above 5 writes headers
            ' with no Title or Path lines, because no branch below matches.
            For INumSections = CType(cmbNbSections.Text, Integer) To 1 Step -1
                PrintLine(1, "[section" & INumSections - 1 & "]")

                ' Each matching branch writes one Title line and then one Path line under the
                ' header just printed.
                If INumSections = 1 Then
                    PrintLine(1, "Title=" & txtSctn1Title.Text)
                    PrintLine(1, "Path=" & txtSctn1Path.Text)

                ElseIf INumSections = 2 Then

                    PrintLine(1, "Title=" & txtSctn2Title.Text)
                    PrintLine(1, "Path=" & txtSctn2Path.Text)

                ElseIf INumSections = 3 Then

                    PrintLine(1, "Title=" & txtSctn3Title.Text)
                    PrintLine(1, "Path=" & txtSctn3Path.Text)

                ElseIf INumSections = 4 Then

                    PrintLine(1, "Title=" & txtSctn4Title.Text)
                    PrintLine(1, "Path=" & txtSctn4Path.Text)

                ElseIf INumSections = 5 Then

                    PrintLine(1, "Title=" & txtSctn5Title.Text)
                    PrintLine(1, "Path=" & txtSctn5Path.Text)

                End If
            Next

            ' Closing writes out the buffered lines and frees file number 1, so the next click can
            ' open it again.
            FileClose(1)

            MsgBox("Your configuration file has been succesfully written to " & dlgSave.FileName, MsgBoxStyle.OKOnly, "Done")
        Else
            ' Reached when the save dialog is cancelled; nothing has been written.
            MsgBox("You didn't chose a place to save to", MsgBoxStyle.OKOnly, "Error")
        End If

    End Sub


    ''' <summary>
    ''' The string-to-number comparisons pick the height: 1 to 3 gives 355 pixels and 4 or 5 gives
    ''' 455. Any other value keeps the current height. ChangeVisible then gets the count converted
    ''' to an Integer.
    ''' </summary>
    Private Sub cmbNbSections_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNbSections.SelectedIndexChanged
        If cmbNbSections.Text = 1 Or cmbNbSections.Text = 2 Or cmbNbSections.Text = 3 Then
            Me.Height = 355
        ElseIf cmbNbSections.Text = 4 Or cmbNbSections.Text = 5 Then
            Me.Height = 455
        End If
        ChangeVisible(CType(cmbNbSections.Text, Integer))

    End Sub
    ''' <summary>
    ''' Each branch for a Num from 1 to 5 sets all 25 section controls (header label, title label,
    ''' path label, title box, path box for sections 1 to 5). The result therefore does not depend
    ''' on what was visible before. Any other Num matches no branch and leaves every control as it
    ''' was.
    ''' </summary>
    Private Sub ChangeVisible(ByVal Num As Integer)


        ' With one section, only section 1's five controls are shown.
        If Num = 1 Then

            lblSctn1.Visible = True
            lblSctn2.Visible = False
            lblSctn3.Visible = False
            lblSctn4.Visible = False
            lblSctn5.Visible = False

            lblSctn1Title.Visible = True
            lblSctn2Title.Visible = False
            lblSctn3Title.Visible = False
            lblSctn4Title.Visible = False
            lblSctn5Title.Visible = False

            lblSctn1Path.Visible = True
            lblSctn2Path.Visible = False
            lblSctn3Path.Visible = False
            lblSctn4Path.Visible = False
            lblSctn5Path.Visible = False

            txtSctn1Title.Visible = True
            txtSctn2Title.Visible = False
            txtSctn3Title.Visible = False
            txtSctn4Title.Visible = False
            txtSctn5Title.Visible = False

            txtSctn1Path.Visible = True
            txtSctn2Path.Visible = False
            txtSctn3Path.Visible = False
            txtSctn4Path.Visible = False
            txtSctn5Path.Visible = False

        ElseIf Num = 2 Then

            ' Sections 1 and 2 are shown and sections 3 to 5 are hidden. This matches the two
            ' blocks the write handler outputs for a count of 2.
            lblSctn1.Visible = True
            lblSctn2.Visible = True
            lblSctn3.Visible = False
            lblSctn4.Visible = False
            lblSctn5.Visible = False

            lblSctn1Title.Visible = True
            lblSctn2Title.Visible = True
            lblSctn3Title.Visible = False
            lblSctn4Title.Visible = False
            lblSctn5Title.Visible = False

            lblSctn1Path.Visible = True
            lblSctn2Path.Visible = True
            lblSctn3Path.Visible = False
            lblSctn4Path.Visible = False
            lblSctn5Path.Visible = False

            txtSctn1Title.Visible = True
            txtSctn2Title.Visible = True
            txtSctn3Title.Visible = False
            txtSctn4Title.Visible = False
            txtSctn5Title.Visible = False

            txtSctn1Path.Visible = True
            txtSctn2Path.Visible = True
            txtSctn3Path.Visible = False
            txtSctn4Path.Visible = False
            txtSctn5Path.Visible = False

        ElseIf Num = 3 Then

            ' Three sections still fit in the 355-pixel height set by the change handler.
            lblSctn1.Visible = True
            lblSctn2.Visible = True
            lblSctn3.Visible = True
            lblSctn4.Visible = False
            lblSctn5.Visible = False

            lblSctn1Title.Visible = True
            lblSctn2Title.Visible = True
            lblSctn3Title.Visible = True
            lblSctn4Title.Visible = False
            lblSctn5Title.Visible = False

            lblSctn1Path.Visible = True
            lblSctn2Path.Visible = True
            lblSctn3Path.Visible = True
            lblSctn4Path.Visible = False
            lblSctn5Path.Visible = False

            txtSctn1Title.Visible = True
            txtSctn2Title.Visible = True
            txtSctn3Title.Visible = True
            txtSctn4Title.Visible = False
            txtSctn5Title.Visible = False

            txtSctn1Path.Visible = True
            txtSctn2Path.Visible = True
            txtSctn3Path.Visible = True
            txtSctn4Path.Visible = False
            txtSctn5Path.Visible = False

        ElseIf Num = 4 Then

            ' Four sections go with the taller 455-pixel form, which leaves room for the fourth
            ' row of controls.
            lblSctn1.Visible = True
            lblSctn2.Visible = True
            lblSctn3.Visible = True
            lblSctn4.Visible = True
            lblSctn5.Visible = False

            lblSctn1Title.Visible = True
            lblSctn2Title.Visible = True
            lblSctn3Title.Visible = True
            lblSctn4Title.Visible = True
            lblSctn5Title.Visible = False

            lblSctn1Path.Visible = True
            lblSctn2Path.Visible = True
            lblSctn3Path.Visible = True
            lblSctn4Path.Visible = True
            lblSctn5Path.Visible = False

            txtSctn1Title.Visible = True
            txtSctn2Title.Visible = True
            txtSctn3Title.Visible = True
            txtSctn4Title.Visible = True
            txtSctn5Title.Visible = False

            txtSctn1Path.Visible = True
            txtSctn2Path.Visible = True
            txtSctn3Path.Visible = True
            txtSctn4Path.Visible = True
            txtSctn5Path.Visible = False

        ElseIf Num = 5 Then

            ' Every section's controls are shown; 5 is the highest count for which the write
            ' handler outputs Title and Path lines.
            lblSctn1.Visible = True
            lblSctn2.Visible = True
            lblSctn3.Visible = True
            lblSctn4.Visible = True
            lblSctn5.Visible = True

            lblSctn1Title.Visible = True
            lblSctn2Title.Visible = True
            lblSctn3Title.Visible = True
            lblSctn4Title.Visible = True
            lblSctn5Title.Visible = True

            lblSctn1Path.Visible = True
            lblSctn2Path.Visible = True
            lblSctn3Path.Visible = True
            lblSctn4Path.Visible = True
            lblSctn5Path.Visible = True

            txtSctn1Title.Visible = True
            txtSctn2Title.Visible = True
            txtSctn3Title.Visible = True
            txtSctn4Title.Visible = True
            txtSctn5Title.Visible = True

            txtSctn1Path.Visible = True
            txtSctn2Path.Visible = True
            txtSctn3Path.Visible = True
            txtSctn4Path.Visible = True
            txtSctn5Path.Visible = True

        End If

    End Sub

End Class
