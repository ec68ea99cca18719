Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Knights_Contract_Save_Editor_v3.KCSE
        End Sub
    End Class
End Namespace
