Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The board is MainFrm's default instance, the one MainMod, Init and SQL reach as MainFrm.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Surakarta.MainFrm
        End Sub

    End Class

End Namespace
