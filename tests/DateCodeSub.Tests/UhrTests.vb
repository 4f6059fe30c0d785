Public Class UhrTests
    Inherits MitOrdner

    ''' <summary>Sets the numeric fields, lines and clock box as a user would, then presses Speichern.</summary>
    Private Shared Sub Speichere(f As DateCodeSub, zeilen As String(), start As Integer(), verzoegerung As Integer, dauer As Integer, intervall As Integer)
        For i = 0 To 2
            Oberflaeche.Element(Of TextBox)(f, "TB_Zeile" & (i + 1)).Text = zeilen(i)
        Next
        Dim werte As New Dictionary(Of String, Integer) From {{"NUD_Start_H", start(0)}, {"NUD_Start_min", start(1)}, {"NUD_Start_sec", start(2)}, {"NUD_Verz_sec", verzoegerung}, {"NUD_Dauer_sec", dauer}, {"NUD_Aktual_sec", intervall}}
        For Each w In werte
            Oberflaeche.Element(Of NumericUpDown)(f, w.Key).Value = w.Value
        Next
        f.BTN_Speichern_Click(Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Uhrzeitdatei_schreibt_laufende_Uhr_mit_Umbruch_nach_Mitternacht()
        Dim ui As New Oberflaeche()
        ui.Antworte(Oberflaeche.Datei(Pfad("uhr.srt"))).Antworte(Oberflaeche.Datei(Pfad("verzoegert.srt")))
        ui.Laufe(Sub(f)
                     ' Start 23:59:58, delay 1, duration 6 and interval 2 give cues at 1-3, 3-5
                     ' and 5-7 s. Each shows start plus cue start: 23:59:59, then 00:00:01 and
                     ' 00:00:03 after the wrap past midnight.
                     Speichere(f, {"Eins", "", "Zeit "}, {23, 59, 58}, 1, 6, 2)
                     ' Delay 2, duration 3 and interval 1 give a single cue at 2-3 s, showing
                     ' 23:59:58 + 2 = 00:00:00.
                     Speichere(f, {"Eins", "", "Zeit "}, {23, 59, 58}, 2, 3, 1)
                 End Sub)
        Assert.Equal("1" & vbLf & "00:00:01,001 --> 00:00:03,000" & vbLf & "Eins" & vbLf & "Zeit 23:59:59" & vbLf & vbLf &
                     "2" & vbLf & "00:00:03,001 --> 00:00:05,000" & vbLf & "Eins" & vbLf & "Zeit 00:00:01" & vbLf & vbLf &
                     "3" & vbLf & "00:00:05,001 --> 00:00:07,000" & vbLf & "Eins" & vbLf & "Zeit 00:00:03" & vbLf & vbLf, Lies(Pfad("uhr.srt")))
        Assert.Equal("1" & vbLf & "00:00:02,001 --> 00:00:03,000" & vbLf & "Eins" & vbLf & "Zeit 00:00:00" & vbLf & vbLf, Lies(Pfad("verzoegert.srt")))
    End Sub

    <Fact>
    Public Sub Speichern_verweigert_leeren_Untertitel_und_fehlenden_Dateinamen()
        Dim ui As New Oberflaeche()
        ui.Antworte(Oberflaeche.Ergebnis(DialogResult.OK))
        ui.Antworte(Oberflaeche.Ergebnis(DialogResult.OK))
        ui.Antworte(Oberflaeche.Ergebnis(DialogResult.Cancel)).Antworte(Oberflaeche.Ergebnis(DialogResult.OK))
        ui.Laufe(Sub(f)
                     ' With the clock off and all lines empty there is nothing to write.
                     Oberflaeche.Element(Of CheckBox)(f, "CB_Clock_On").Checked = False
                     Speichere(f, {"", "", ""}, {0, 0, 0}, 0, 5, 1)
                     Oberflaeche.Element(Of CheckBox)(f, "CB_Clock_On").Checked = True
                     ' A delay equal to the duration also leaves nothing to write and gives the
                     ' same message.
                     Speichere(f, {"Text", "", ""}, {0, 0, 0}, 5, 5, 1)
                     ' Cancelling the save dialog leads to the Kein Name message.
                     Speichere(f, {"Text", "", ""}, {0, 0, 0}, 0, 5, 1)
                 End Sub)
        Assert.Equal({"Das gibt nichts ...", "Das gibt nichts ...", "Speichern der Untertitel-Datei", "Kein Name"}, ui.Dialoge)
    End Sub

    <Fact>
    Public Sub FontTags_je_Zeile_und_nur_am_Anfang()
        Dim jeZeile = Pfad("zeilen.srt"), anfang = Pfad("anfang.srt")
        Dim ui As New Oberflaeche()
        ui.Antworte(Oberflaeche.Datei(jeZeile)).Antworte(Oberflaeche.Datei(anfang))
        ui.Laufe(Sub(f)
                     Dim box = Function(name As String) Oberflaeche.Element(Of CheckBox)(f, name)
                     ' Tags have to be on for the per-line options to be written.
                     box("CB_NoTags").Checked = False
                     For Each name In {"CB_Weiss_Z1", "CB_Gelb_Z1", "CB_Fett_Z1", "CB_Kurs_Z2", "CB_Weiss_Z2", "CB_Weiss_Z3", "CB_UNL_Z3"}
                         box(name).Checked = True
                     Next
                     Assert.False(box("CB_Weiss_Z1").Checked)
                     Speichere(f, {"Eins", "Zwei", "Drei "}, {10, 0, 0}, 0, 1, 1)
                     box("CB_FontTagsStart").Checked = True
                     Assert.False(box("CB_NoTags").Checked Or box("CB_Fett_Z2").Enabled Or box("CB_UNL_Z3").Enabled)
                     Assert.True(box("CB_Fett_Z1").Enabled)
                     Speichere(f, {"Eins", "Zwei", "Drei "}, {10, 0, 0}, 0, 1, 1)
                     box("CB_FontTagsStart").Checked = False
                     Assert.True(box("CB_NoTags").Checked)
                     Assert.False(box("CB_Fett_Z1").Enabled)
                 End Sub)
        Assert.Equal("1" & vbLf & "00:00:00,001 --> 00:00:01,000" & vbLf &
                     "<b><font color=""#ffff00"">Eins</font></b>" & vbLf &
                     "<i><font color=""#ffffff"">Zwei</font></i>" & vbLf &
                     "<u><font color=""#ffffff"">Drei 10:00:00</font></u>" & vbLf & vbLf, Lies(jeZeile))
        Assert.Equal("1" & vbLf & "00:00:00,001 --> 00:00:01,000" & vbLf & "<b><c:#FFFF00>Eins" & vbLf & "Zwei" & vbLf & "Drei 10:00:00" & vbLf & vbLf, Lies(anfang))
    End Sub
End Class
