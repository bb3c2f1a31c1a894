Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication2.frmmusicplayer
        End Sub
    End Class

End Namespace
