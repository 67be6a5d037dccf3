Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Unit_Stats_Editor.Form1
        End Sub
    End Class
End Namespace
