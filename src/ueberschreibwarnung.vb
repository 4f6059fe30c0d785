''' <summary>
''' Asked by schreibe_srt when the srt file exists. The caller reads Response after the dialog
''' closes: 0 renames, 1 skips, 4 renames all, any other value overwrites.
''' </summary>
Public Class ueberschreibwarnung
    Public Response As Integer

    Private Sub BTN_Ueberschreiben_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Ueberschreiben.Click
        Response = 2
        Me.Close()
    End Sub
    Private Sub BTN_Umbenennen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Umbenennen.Click
        Response = 0
        Me.Close()
    End Sub
    Private Sub BTN_AlleUmbenennen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_AlleUmbenennen.Click
        Response = 4
        Me.Close()
    End Sub
    Private Sub BTN_Ueberspringen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Ueberspringen.Click
        Response = 1
        Me.Close()
    End Sub
End Class
