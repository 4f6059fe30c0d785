Namespace My
    ' Startet das Programm mit dem Formular DateCodeSub als Hauptformular.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DateCodeSub.DateCodeSub
        End Sub
    End Class
End Namespace
