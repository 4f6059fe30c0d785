''' <summary>
''' Progress window of the m2t import. Abbrechen, or closing the window while a file is still
''' scanned, sets break on the main form, which stops the packet loop and the batch loop.
''' </summary>
Public Class Fortschritt
    Private Sub BTN_Abbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Abbrechen.Click
        Global.DateCodeSub.DateCodeSub.break = True                 'Abbruch des Imports
    End Sub
    Private Sub Fortschritt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Schließen während des Imports entspricht "Abbrechen"
        If Global.DateCodeSub.DateCodeSub.durchgelaufen = False Then
            Global.DateCodeSub.DateCodeSub.break = True
        End If
    End Sub
End Class
