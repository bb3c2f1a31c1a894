Imports System.Reflection
Imports System.Windows.Forms
Imports WindowsApplication2
Imports Xunit

' Drives the player's form through its controls, as a user would, under Xvfb.
Public Class PlayerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new PlayerTests for each test, so every test gets a fresh window with empty
    ''' lists, and Dispose closes it.
    ''' </summary>
    Private ReadOnly form As New frmmusicplayer
    ''' <summary>
    ''' Being a Windows Forms timer, it ticks only while messages are pumped, for example inside a
    ''' modal dialog's own loop or in WaitFor. That is how Answer can reach a dialog that is still
    ''' blocking a PerformClick call.
    ''' </summary>
    Private ReadOnly answerer As New Timer With {.Interval = 50}
    ''' <summary>
    ''' The test data sit beside the test assembly; the timer test expects first.mp3 to last about
    ''' four seconds.
    ''' </summary>
    Private ReadOnly first As String = IO.Path.Combine(AppContext.BaseDirectory, "data", "first.mp3")
    Private ReadOnly second As String = IO.Path.Combine(AppContext.BaseDirectory, "data", "second.mp3")
    ''' <summary>
    ''' Empty means the next Add Music dialog is cancelled, so a dialog opened without AddMusic
    ''' closes without adding anything.
    ''' </summary>
    Private picks As String = ""
    ''' <summary>
    ''' Written by Answer when it closes a message box and cleared by MessageOf, so it stays Nothing
    ''' when the action shows no box.
    ''' </summary>
    Private message As String

    ''' <summary>
    ''' The answerer is running before the form is shown, so no dialog the form opens can wait
    ''' unanswered.
    ''' </summary>
    Public Sub New()
        AddHandler answerer.Tick, AddressOf Answer
        answerer.Start()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        answerer.Dispose()
        form.Dispose()
    End Sub

    Private ReadOnly Property player As AxWMPLib.AxWindowsMediaPlayer
        Get
            Return form.AxWindowsMediaPlayer1
        End Get
    End Property

    ''' <summary>
    ''' Reflection with these flags finds no private field declared on a base class, so callers pass
    ''' the type that declares the field, such as FileDialog for OpenFileDialog1. A missing field
    ''' makes GetField return Nothing, and the call then throws.
    ''' </summary>
    Private Shared Function Hidden(ByVal owner As Object, ByVal type As Type, ByVal name As String) As Object
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function

    ' Answers the modal windows that the form opens, so that no test hangs: Mono's Add Music dialog
    ' gets the picked files, or is cancelled when there are none, and a message box is closed and its
    ' text kept.
    Private Sub Answer()
        ' A visible name box means the dialog is open at this moment.
        Dim names As ComboBox = Hidden(form.OpenFileDialog1, GetType(FileDialog), "fileNameComboBox")
        If names.Visible Then
            names.Text = picks
            ' With picks set, the open button takes the typed names; with picks empty, the cancel
            ' button closes the dialog without adding files.
            CType(Hidden(form.OpenFileDialog1, GetType(FileDialog), If(picks = "", "cancelButton", "openSaveButton")), Button).PerformClick()
        End If
        ' ToList takes a copy first, because closing a box removes it from OpenForms while the
        ' loop runs.
        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            message = Hidden(box, box.GetType(), "msgbox_text")
            box.Close()
        Next
    End Sub

    ' Runs action and returns the text of the message box it showed, or Nothing.
    Private Function MessageOf(ByVal action As Action) As String
        message = Nothing
        action()
        Return message
    End Function

    Private Sub AddMusic(ByVal ParamArray paths() As String)
        ' Each path is quoted and the quoted paths are joined with spaces, so two picks become
        ' "…first.mp3" "…second.mp3". No paths give an empty string, which cancels the dialog.
        picks = String.Join(" ", paths.Select(Function(p) """" & p & """"))
        ' The click opens the modal dialog and returns only after Answer has closed it.
        form.cmdAdd.PerformClick()
    End Sub

    ' Raises a control's Scroll event, as dragging it does.
    Private Shared Sub Scroll(ByVal control As Control, ByVal args As EventArgs)
        ' OnScroll is protected and can only be reached by reflection; it runs the form's Scroll
        ' handlers without any mouse input.
        control.GetType().GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {args})
    End Sub

    ' Pumps messages until done holds, for at most five seconds.
    Private Shared Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        ' The five-second limit makes a condition that never holds fail the test instead of
        ' hanging it.
        Dim limit = Now.AddSeconds(5)
        Do Until done() OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

    <Fact>
    Public Sub ProgramStartsWithThePlayerWindow()
        Dim controls = 0
        Dim background As Drawing.Image = Nothing
        AddHandler answerer.Tick,
            Sub()
                ' The tick skips the test's own form and waits until the window created by Run is
                ' shown.
                Dim shown = Application.OpenForms.OfType(Of frmmusicplayer).FirstOrDefault(Function(f) f IsNot form)
                If shown Is Nothing OrElse Not shown.Visible Then Return
                controls = shown.Controls.Count
                background = shown.BackgroundImage
                shown.Close()
            End Sub
        ' Run returns only after the handler above closes the window it shows.
        WindowsApplication2.My.MyProject.Application.Run(New String() {})
        Assert.Equal(21, controls)
        Assert.NotNull(background)
    End Sub

    <Fact>
    Public Sub AddMusicFillsBothListsAndLoadsTheFirst()
        AddMusic(first, second)
        Assert.Equal({"first.mp3", "second.mp3"}, form.lstvisible.Items.Cast(Of String))
        Assert.Equal({first, second}, form.ListBox1.Items.Cast(Of String))
        Assert.Equal({0, 0}, {form.lstvisible.SelectedIndex, form.ListBox1.SelectedIndex})
        Assert.Equal("Now Playing: first.mp3", form.Text)
        Assert.Equal("first.mp3", form.txttitel.Text)
        Assert.Equal(first, player.URL)
        AddMusic(second)
        Assert.Equal({2, 2}, {form.lstvisible.SelectedIndex, form.ListBox1.SelectedIndex})
        Assert.Equal("Now Playing: second.mp3", form.Text)
        Assert.Equal("second.mp3", form.txttitel.Text)
        Assert.Equal(second, player.URL)
        form.lstvisible.SelectedIndex = 0
        ' A cancelled dialog adds nothing and leaves the file that the selection at index 0
        ' loaded.
        AddMusic()
        Assert.Equal(3, form.lstvisible.Items.Count)
        Assert.Equal(first, player.URL)
    End Sub

    <Fact>
    Public Sub ChoosingAnEntryLoadsIt()
        AddMusic(first, second)
        form.lstvisible.SelectedIndex = 1
        Assert.Equal("Now Playing: second.mp3", form.Text)
        Assert.Equal("second.mp3", form.txttitel.Text)
        Assert.Equal(second, player.URL)
    End Sub

    <Fact>
    Public Sub PlayPauseAndStopMoveThePosition()
        AddMusic(first)
        form.cmdpause.PerformClick()
        Dim held = player.Ctlcontrols.currentPosition
        ' A paused clock does not move, so the position read after 200 ms matches the one held
        ' before.
        Threading.Thread.Sleep(200)
        Assert.Equal(held, player.Ctlcontrols.currentPosition)
        form.cmdplay.PerformClick()
        ' The position only grows as real time passes, so the test pumps messages until it does.
        Assert.True(WaitFor(Function() player.Ctlcontrols.currentPosition > held))
        form.cmdstop.PerformClick()
        Assert.Equal(0.0, player.Ctlcontrols.currentPosition)
    End Sub

    <Fact>
    Public Sub NextAndBackMoveBothListsUntilTheEnds()
        AddMusic(first, second)
        form.cmdnext.PerformClick()
        Assert.Equal({1, 1}, {form.lstvisible.SelectedIndex, form.ListBox1.SelectedIndex})
        Assert.Equal(second, player.URL)
        Assert.Equal("There is no song left!", MessageOf(AddressOf form.cmdnext.PerformClick))
        form.cmdback.PerformClick()
        Assert.Equal({0, 0}, {form.lstvisible.SelectedIndex, form.ListBox1.SelectedIndex})
        Assert.Equal(first, player.URL)
        ' At the first entry, Back only shows a message and keeps both the selection and the
        ' loaded file.
        Assert.Equal("There is no song!", MessageOf(AddressOf form.cmdback.PerformClick))
        Assert.Equal({0, 0}, {form.lstvisible.SelectedIndex, form.ListBox1.SelectedIndex})
        Assert.Equal(first, player.URL)
    End Sub

    <Fact>
    Public Sub TimerShowsTheTimesAndAdvancesAtATracksEnd()
        ' The labels are set by the form's own timer, so they change only while WaitFor pumps
        ' messages.
        Assert.True(WaitFor(Function() form.lblcurrenttime.Text = "00:00" And form.lblmaxtime.Text = "00:00"))
        AddMusic(first, second)
        Assert.True(WaitFor(Function() form.lblcurrenttime.Text = "00:01" And form.lblmaxtime.Text = "00:04"))
        ' Seeking to 3 seconds of roughly 4 leaves about one second of play, after which the form
        ' moves on to the next entry.
        player.Ctlcontrols.currentPosition = 3
        Assert.True(WaitFor(Function() player.URL = second))
        Assert.Equal({1, 1}, {form.lstvisible.SelectedIndex, form.ListBox1.SelectedIndex})
        player.Ctlcontrols.currentPosition = 3
        ' On the last track, the position getter stops the clock at the end and returns 0; no
        ' message appears and second.mp3 stays loaded.
        Assert.Null(MessageOf(Sub() Assert.True(WaitFor(Function() player.Ctlcontrols.currentPosition = 0))))
        Assert.Equal(second, player.URL)
    End Sub

    <Fact>
    Public Sub SeekBarSetsThePosition()
        AddMusic(first)
        form.hsbtime.Value = 2
        Scroll(form.hsbtime, EventArgs.Empty)
        ' The upper bound allows for the clock running on after the seek to 2 seconds.
        Assert.InRange(player.Ctlcontrols.currentPosition, 2, 2.5)
    End Sub

    <Fact>
    Public Sub VolumeAndBalanceBarsSetThePlayer()
        form.hsbvol.Value = 80
        ' An EndScroll argument carrying the new value stands for letting go of the thumb.
        Scroll(form.hsbvol, New ScrollEventArgs(ScrollEventType.EndScroll, 80))
        form.hsbbalance.Value = -40
        Scroll(form.hsbbalance, New ScrollEventArgs(ScrollEventType.EndScroll, -40))
        Assert.Equal({80, -40}, {player.settings.volume, player.settings.balance})
        Assert.Equal("Volume: 80", form.lblvol.Text)
        Assert.Equal("Balance Left\Right -40", form.lblbalance.Text)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedEntry()
        ' Delete on an empty list comes first; the test requires only that it passes without
        ' failing.
        form.cmddelete.PerformClick()
        ' The same name from another folder.
        Dim other = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(AppContext.BaseDirectory, "data", "other")).FullName, "first.mp3")
        ' Overwriting lets the copy be made again on later runs.
        IO.File.Copy(first, other, True)
        AddMusic(first, second, other)
        ' Entry 2 has the same display name as entry 0, so the kept paths show that deletion goes
        ' by position and not by name.
        form.lstvisible.SelectedIndex = 2
        form.cmddelete.PerformClick()
        Assert.Equal({"first.mp3", "second.mp3"}, form.lstvisible.Items.Cast(Of String))
        Assert.Equal({first, second}, form.ListBox1.Items.Cast(Of String))
        Assert.Equal({0, 0}, {form.lstvisible.SelectedIndex, form.ListBox1.SelectedIndex})
        form.cmddelete.PerformClick()
        form.cmddelete.PerformClick()
        Assert.Empty(form.lstvisible.Items)
        Assert.Empty(form.ListBox1.Items)
    End Sub

    <Fact>
    Public Sub ClearEmptiesThePlaylistOnce()
        AddMusic(first, second)
        form.cmdclear.PerformClick()
        Assert.Empty(form.lstvisible.Items)
        Assert.Empty(form.ListBox1.Items)
        Assert.Equal("", form.txttitel.Text)
        Assert.Equal("", player.URL)
        ' A second Clear finds nothing to clear and answers with a message.
        Assert.Equal("The list is already cleared!", MessageOf(AddressOf form.cmdclear.PerformClick))
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindow()
        form.cmdclose.PerformClick()
        ' Closing disposes the form; the later Dispose on an already disposed control does no
        ' harm.
        Assert.True(form.IsDisposed)
    End Sub
End Class
