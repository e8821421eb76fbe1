Namespace My
    ' Starts the program with FrmIntro as the main form.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MathMagicSchool.FrmIntro
        End Sub
    End Class
End Namespace
