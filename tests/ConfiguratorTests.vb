Imports System.IO
Imports lordeZa

''' <summary>
''' Each test gets a new window and a new empty temporary folder, and Dispose closes the window and
''' deletes that folder with all it holds.
''' </summary>
Public Class ConfiguratorTests
    Implements IDisposable

    Private ReadOnly form As New frmConfigWriter
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' The window is shown because a child control's Visible reads False while its parent is
        ' hidden, and the section checks read Visible.
        form.Show()
    End Sub

    <Theory>
    <InlineData(1, 355)>
    <InlineData(2, 355)>
    <InlineData(3, 355)>
    <InlineData(4, 455)>
    <InlineData(5, 455)>
    Public Sub SectionCountSetsHeightAndShowsThoseSections(ByVal count As Integer, ByVal height As Integer)
        ' Another count first, as the window starts with 4 chosen.
        form.cmbNbSections.SelectedIndex = If(count = 5, 0, 4)
        ' The box lists counts from 1, so the index is count - 1. Choosing index 0 or 4 first
        ' makes this line a real change, so the handler runs even for 4. For example, count 4 goes
        ' to index 4 and then to 3.
        form.cmbNbSections.SelectedIndex = count - 1

        ' One to three sections give a height of 355, and four or five give 455.
        Assert.Equal(height, form.Height)
        Dim sectionLabels() As Label = {form.lblSctn1, form.lblSctn2, form.lblSctn3, form.lblSctn4, form.lblSctn5}
        Dim titleBoxes() As TextBox = {form.txtSctn1Title, form.txtSctn2Title, form.txtSctn3Title, form.txtSctn4Title, form.txtSctn5Title}
        Dim pathBoxes() As TextBox = {form.txtSctn1Path, form.txtSctn2Path, form.txtSctn3Path, form.txtSctn4Path, form.txtSctn5Path}
        For i As Integer = 0 To 4
            ' A section shows only when its 0-based index is below the count. Count 2 shows
            ' sections 1 and 2 and hides 3 to 5.
            Assert.Equal(i < count, sectionLabels(i).Visible)
            Assert.Equal(i < count, titleBoxes(i).Visible)
            Assert.Equal(i < count, pathBoxes(i).Visible)
        Next
    End Sub

    <Fact>
    Public Sub WriteSavesTheSectionsFromTheHighestDown()
        Dim target As String = Path.Combine(folder, "dash.xbx")
        ' Index 3 means four sections. Boxes 2 and 3 keep the titles and paths the window starts
        ' with (Games, Dashboards), as the expected file shows.
        form.cmbNbSections.SelectedIndex = 3
        form.txtMemMenu.Text = "MEM"
        form.txtQLX.Text = "F:\x.xbe"
        form.txtSctn1Title.Text = "One"
        form.txtSctn1Path.Text = "P1"
        form.txtSctn4Title.Text = "Four"
        form.txtSctn4Path.Text = "P4"

        ' The first step types the target into the save dialog, and the second confirms the box
        ' that reports success.
        Using answers As New Dialogs(Dialogs.FileName(target), Dialogs.Press("OK"))
            form.btnWrite.PerformClick()
            Assert.Equal({"Save As: ", "Done: Your configuration file has been succesfully written to " & target}, answers.Seen)
        End Using

        ' Sections are written from [section3] down to [section0], so box 4 becomes section3 and
        ' box 1 becomes section0. Quick Launch A and B keep their starting values, while X is
        ' written as typed.
        Assert.Equal({"Background Music=Yes", "Use Daldavia Orb=Yes", "Memory Text=MEM", "Music Text=.:MUSIC:.",
                      "HardDrive Text=.:HARD DRIVE:.", "Settings Text=.:SETTINGS:.", "Quick Launch A=F:\\Apps\\DVDx2\\default.xbe",
                      "Quick Launch B=F:\\Apps\\XBMC\\default.xbe", "Quick Launch X=F:\x.xbe", "Quick Launch Y=", "Total Sections=4",
                      "[section3]", "Title=Four", "Path=P4", "[section2]", "Title=Dashboards", "Path=Dashboards",
                      "[section1]", "Title=Games", "Path=Games", "[section0]", "Title=One", "Path=P1"}, File.ReadAllLines(target))
    End Sub

    <Fact>
    Public Sub CancellingTheSaveWritesNothing()
        Dim target As String = Path.Combine(folder, "dash.xbx")

        ' The path is typed but Cancel is pressed, so a name in the box alone does not lead to a
        ' write.
        Using answers As New Dialogs(Sub(f)
                                         Dialogs.NameBox(f).Text = target
                                         Dialogs.Press("Cancel")(f)
                                     End Sub, Dialogs.Press("OK"))
            form.btnWrite.PerformClick()
            Assert.Equal({"Save As: ", "Error: You didn't chose a place to save to"}, answers.Seen)
        End Using

        ' The empty folder shows that nothing was created.
        Assert.Empty(Directory.GetFiles(folder))

        ' A count that is no number is refused before a file is chosen or opened.
        form.cmbNbSections.Text = ""
        ' No steps are given: the error box is the only window, and Dialogs closes it.
        Using answers As New Dialogs()
            form.btnWrite.PerformClick()
            Assert.Equal({"Error: You didn't give the number of sections"}, answers.Seen)
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
        Directory.Delete(folder, True)
    End Sub
End Class
