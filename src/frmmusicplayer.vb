''' <summary>
''' Windows Forms music player that keeps two parallel list boxes: lstvisible shows file names and
''' ListBox1 holds the full paths at the same indexes. Every handler that moves, removes or loads an
''' entry relies on both lists staying in the same order. Changing the lstvisible selection mirrors
''' its index into ListBox1 and loads that path into the player, so setting it from back, next or
''' the timer also reloads the track. Timer1 refreshes the position bar and time labels and moves to
''' the next entry near the end of a track.
''' </summary>
Public Class frmmusicplayer
    Dim play As Integer = 0

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' FileOk runs before ShowDialog returns OK, so both lists are already filled and selected
        ' when the lines below run.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        AxWindowsMediaPlayer1.URL = OpenFileDialog1.FileName
        ' The selected item of lstvisible is already a bare name, so GetFileName returns it
        ' unchanged.
        txttitel.Text = System.IO.Path.GetFileName(lstvisible.SelectedItem)
    End Sub

    Private Sub cmdplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdplay.Click
        AxWindowsMediaPlayer1.Ctlcontrols.play()
    End Sub

    Private Sub cmdstop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdstop.Click
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
    End Sub

    Private Sub cmdback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdback.Click
        Try
            ' Index -1 only clears the selection and does not throw, so the first entry is checked here.
            If ListBox1.SelectedIndex < 1 Then MsgBox("There is no song!") : Exit Sub
            ' Setting lstvisible next raises its SelectedIndexChanged, which reloads the same path
            ' into the player.
            ListBox1.SelectedIndex -= 1
            lstvisible.SelectedIndex -= 1

            AxWindowsMediaPlayer1.URL = ListBox1.SelectedItem


            txttitel.Text = System.IO.Path.GetFileName(ListBox1.SelectedItem)
        Catch ex As Exception
            MsgBox("There is no song!")
        End Try

    End Sub

    Private Sub cmdnext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdnext.Click
        Try
            ' At the last entry the new index equals Items.Count and throws, so the catch shows
            ' the message; for example, with 3 items and index 2, setting 3 fails.
            ListBox1.SelectedIndex += 1
            lstvisible.SelectedIndex += 1

            AxWindowsMediaPlayer1.URL = ListBox1.SelectedItem

            txttitel.Text = System.IO.Path.GetFileName(ListBox1.SelectedItem)
        Catch ex As Exception
            MsgBox("There is no song left!")
        End Try

    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

        ' Both loops append in the same order, which keeps name and path at matching indexes.
        For Each dateiname In OpenFileDialog1.FileNames
            lstvisible.Items.Add(System.IO.Path.GetFileName(dateiname))
        Next
        For Each dateipfad In OpenFileDialog1.FileNames
            ListBox1.Items.Add(dateipfad)
        Next
        ' Select the first added file, which cmdAdd then plays.
        lstvisible.SelectedIndex = lstvisible.Items.Count - OpenFileDialog1.FileNames.Length
        ' For example, with 2 entries already present and 3 files added, both lists select index 5
        ' - 3 = 2.
        ListBox1.SelectedIndex = ListBox1.Items.Count - OpenFileDialog1.FileNames.Length
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' An empty URL, as left by cmdclear, resets the bar and both labels.
        If AxWindowsMediaPlayer1.URL = "" Then
            hsbtime.Value = 0
            lblcurrenttime.Text = "00:00"
            lblmaxtime.Text = "00:00"
        Else
            ' The bar's range is the track length in seconds, so hsbtime_Scroll can use its value
            ' directly as a position.
            hsbtime.Maximum = AxWindowsMediaPlayer1.currentMedia.duration
            lblmaxtime.Text = AxWindowsMediaPlayer1.currentMedia.durationString
            hsbtime.Value = AxWindowsMediaPlayer1.Ctlcontrols.currentPosition
            lblcurrenttime.Text = AxWindowsMediaPlayer1.Ctlcontrols.currentPositionString
        End If

        If (AxWindowsMediaPlayer1.URL <> "") And (AxWindowsMediaPlayer1.currentMedia IsNot Nothing) Then
            ' For example, with a duration of 183.6 s, the floor gives 183 and the next entry
            ' loads once the position reaches 182. The duration > 0 check skips media whose length
            ' is still reported as 0.
            If AxWindowsMediaPlayer1.Ctlcontrols.currentPosition >= Math.Floor(AxWindowsMediaPlayer1.currentMedia.duration) - 1 And AxWindowsMediaPlayer1.currentMedia.duration > 0 Then

                ' At the last entry the increment throws, and the empty catch leaves the selection
                ' as it is.
                Try
                    ListBox1.SelectedIndex += 1
                    lstvisible.SelectedIndex += 1

                    AxWindowsMediaPlayer1.URL = ListBox1.SelectedItem


                    txttitel.Text = System.IO.Path.GetFileName(ListBox1.SelectedItem)
                Catch ex As Exception
                End Try

            End If
        End If

    End Sub

    Private Sub cmdpause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpause.Click
        AxWindowsMediaPlayer1.Ctlcontrols.pause()
    End Sub

    Private Sub hsbtime_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles hsbtime.Scroll
        AxWindowsMediaPlayer1.Ctlcontrols.currentPosition = hsbtime.Value
    End Sub

    Private Sub cmddelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddelete.Click
        ' Playback is stopped before either branch changes the lists.
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        If play = 1 AndAlso AxWindowsMediaPlayer1.currentMedia.name = ListBox1.SelectedItem Then
            Try
                AxWindowsMediaPlayer1.Ctlcontrols.stop()
                ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                ' If the list is now empty, index 0 throws and the catch selects -1 instead.
                ListBox1.SelectedIndex = 0
                lstvisible.Items.RemoveAt(lstvisible.SelectedIndex)
                lstvisible.SelectedIndex = 0
            Catch ex As Exception
                ListBox1.Items.Remove(ListBox1.SelectedItem)
                ListBox1.SelectedIndex = -1
                lstvisible.Items.Remove(lstvisible.SelectedItem)
                lstvisible.SelectedIndex = -1
            End Try
        Else
            Try
                ' The path is removed first. Setting index 0 on lstvisible then reselects and
                ' loads the first remaining entry through its SelectedIndexChanged handler.
                ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                ListBox1.SelectedIndex = 0
                lstvisible.Items.RemoveAt(lstvisible.SelectedIndex)
                lstvisible.SelectedIndex = 0

            Catch ex As Exception
                ' When index 0 failed on an emptied list, the name is still in lstvisible, so it
                ' is removed here by value.
                ListBox1.Items.Remove(ListBox1.SelectedItem)
                ListBox1.SelectedIndex = -1
                lstvisible.Items.Remove(lstvisible.SelectedItem)
                lstvisible.SelectedIndex = -1
            End Try
        End If

    End Sub

    Private Sub hsbvol_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsbvol.Scroll
        ' The player's volume runs from 0 to 100.
        AxWindowsMediaPlayer1.settings.volume = hsbvol.Value
        lblvol.Text = "Volume: " & hsbvol.Value
    End Sub

    Private Sub lstvisible_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstvisible.SelectedIndexChanged
        Me.Text = "Now Playing: " & lstvisible.SelectedItem
        ' Mirroring the index is correct only while both lists hold their entries in the same
        ' order.
        ListBox1.SelectedIndex = lstvisible.SelectedIndex
        AxWindowsMediaPlayer1.URL = ListBox1.SelectedItem
        txttitel.Text = System.IO.Path.GetFileName(ListBox1.SelectedItem)
    End Sub

    Private Sub hsbbalance_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles hsbbalance.Scroll
        ' The player's balance runs from -100 for left to 100 for right.
        AxWindowsMediaPlayer1.settings.balance = hsbbalance.Value
        lblbalance.Text = "Balance Left\Right " & hsbbalance.Value
    End Sub

    Private Sub cmdclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclear.Click


        ' lstvisible.Text is the selected item's text, so this also stops when entries exist but
        ' none is selected.
        If lstvisible.Text = "" Then MsgBox("The list is already cleared!") : Exit Sub
        AxWindowsMediaPlayer1.Ctlcontrols.stop()
        ' Clearing the URL makes Timer1_Tick reset the position display on its next tick.
        AxWindowsMediaPlayer1.URL = ""
        AxWindowsMediaPlayer1.currentPlaylist.removeItem(AxWindowsMediaPlayer1.currentMedia)

        ListBox1.Items.Clear()
        lstvisible.Items.Clear()
        txttitel.Clear()
    End Sub


    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Close()
    End Sub
End Class
