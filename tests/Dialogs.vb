Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal windows that a handler opens, as a user would: a WinForms Timer finds each
''' new modal window and hands it to the next step; a window with no step left is closed. Every
''' window is recorded in Seen as "caption: message".
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly steps As Queue(Of Action(Of Form))
    Private ReadOnly handled As New HashSet(Of Form)
    Private WithEvents tmr As New Timer With {.Interval = 50}

    Public Sub New(ParamArray steps() As Action(Of Form))
        Me.steps = New Queue(Of Action(Of Form))(steps)
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f) Then
                handled.Add(f)
                AddHandler f.VisibleChanged, AddressOf Hidden
                Dim field As FieldInfo = f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Seen.Add(f.Text & ": " & If(field Is Nothing, "", CStr(field.GetValue(f))))
                Dim stp As Action(Of Form) = If(steps.Count > 0, steps.Dequeue(), Sub(w) w.Close())
                ' Posted, so that a window the step opens in turn is found by a later tick.
                f.BeginInvoke(stp, f)
            End If
        Next
    End Sub

    ''' <summary>A file or colour dialog shown again is the same window, to be answered again.</summary>
    Private Sub Hidden(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As Form = DirectCast(sender, Form)
        If Not f.Visible Then
            handled.Remove(f)
            RemoveHandler f.VisibleChanged, AddressOf Hidden
        End If
    End Sub

    ''' <summary>Clicks the button with this text.</summary>
    Public Shared Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(f) All(Of Button)(f).First(Function(b) b.Text = text).PerformClick()
    End Function

    ''' <summary>
    ''' Types a path into a file dialog's name box and clicks Save or Open, after a moment, as a
    ''' user would: Mono's file dialog hangs when it closes while it still makes the thumbnails
    ''' of the pictures it lists.
    ''' </summary>
    Public Shared Function FileName(ByVal path As String, Optional ByVal button As String = "Save") As Action(Of Form)
        Return Sub(f)
                   Pump(300)
                   NameBox(f).Text = path
                   Press(button)(f)

               End Sub
    End Function

    ''' <summary>The name box of a file dialog: the box beside "File name:".</summary>
    Public Shared Function NameBox(ByVal dialog As Form) As ComboBox
        Dim label As Label = All(Of Label)(dialog).Single(Function(l) l.Text = "File name:")
        Return All(Of ComboBox)(dialog).OrderBy(Function(c) Math.Abs(c.Top - label.Top)).First()
    End Function

    ''' <summary>Raises a control's event as the user's mouse does: OnClick, OnDoubleClick, OnMouseMove.</summary>
    Public Shared Sub Raise(ByVal control As Control, ByVal onEvent As String, Optional ByVal e As EventArgs = Nothing)
        GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Lets the windows run for a while, their timers too.</summary>
    Public Shared Sub Pump(ByVal milliseconds As Integer)
        Dim until As DateTime = DateTime.Now.AddMilliseconds(milliseconds)
        Do While DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    Public Shared Function All(Of T As Control)(ByVal parent As Control) As List(Of T)
        Dim found As New List(Of T)
        For Each c As Control In parent.Controls
            If TypeOf c Is T Then found.Add(DirectCast(c, T))
            found.AddRange(All(Of T)(c))
        Next
        Return found
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Dispose()
    End Sub
End Class
