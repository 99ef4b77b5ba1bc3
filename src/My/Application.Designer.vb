Namespace My

    Partial Friend Class MyApplication

        ' Form1 is the main form: closing it ends the program.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.CpuBar3d.Form1
        End Sub
    End Class
End Namespace
