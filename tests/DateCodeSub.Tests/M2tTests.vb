''' <summary>
''' Builds small synthetic transport streams and runs the import through the main form, then checks
''' the srt text written next to each m2t file. SchreibeM2t writes the input, and Importiere
''' switches the import on and presses Speichern. Oberflaeche answers the modal dialogs from its
''' queue in the order they come up. Each test instance works in its own folder from MitOrdner, so
''' file names repeat freely between tests.
''' </summary>
Public Class M2tTests
    Inherits MitOrdner

    ''' <summary>
    ''' Packs a value from 0 to 99 as two BCD digits with the tens in the high nibble: 59 gives
    ''' 5*16+9 = 89, which is &amp;H59.
    ''' </summary>
    Private Shared Function Bcd(n As Integer) As Byte
        Return CByte((n \ 10) * 16 + n Mod 10)
    End Function

    ''' <summary>
    ''' Writes a transport stream of 188-byte packets starting with sync byte 71: info packets with
    ''' PID 2065 whose timecode advances one second each (bytes 104-107), with the recording date
    ''' (109-111), time (113-115) and camera bytes (140-152), each followed by other packets.
    ''' </summary>
    Private Sub SchreibeM2t(name As String, aufnahme As Date, infos As Integer, andere As Integer)
        Using datei As New FileStream(Pfad(name), FileMode.Create)
            For i = 0 To infos - 1
                Dim p(187) As Byte, zeit = aufnahme.AddSeconds(i)
                ' The low 13 bits of &H48 &H11 give the PID (&H08 << 8) + &H11 = 2065, the info
                ' packet PID.
                p(0) = 71 : p(1) = &H48 : p(2) = &H11
                ' Seconds and minutes come from the packet index and the hour stays at 10, so each
                ' info packet's timecode is one second past the previous one.
                p(105) = Bcd(i Mod 60) : p(106) = Bcd(i \ 60) : p(107) = Bcd(10)
                ' Two-digit year, so 2027 is stored as Bcd(27).
                p(109) = Bcd(zeit.Day) : p(110) = Bcd(zeit.Month) : p(111) = Bcd(zeit.Year - 2000)
                p(113) = Bcd(zeit.Second) : p(114) = Bcd(zeit.Minute) : p(115) = Bcd(zeit.Hour)
                ' Fixed camera bytes, which the first test expects to read as its kamera line.
                p(140) = 204 : p(141) = &H43 : p(142) = 31 : p(146) = &H80 : p(152) = 51
                datei.Write(p, 0, 188)
                For j = 1 To andere
                    Dim q(187) As Byte
                    ' Filler packets carry PID 17, not the info PID, so they add no cue.
                    q(0) = 71 : q(2) = 17
                    datei.Write(q, 0, 188)
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Calls the Speichern handler directly, so the whole import runs inside this call on the test
    ''' thread.
    ''' </summary>
    Private Shared Sub Importiere(f As DateCodeSub, modus As String)
        Oberflaeche.Element(Of CheckBox)(f, "CB_m2t_Import_on").Checked = True
        Oberflaeche.Element(Of RadioButton)(f, modus).Checked = True
        f.BTN_Speichern_Click(Nothing, EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub Import_schreibt_Datum_Uhrzeit_und_Kameradaten_und_zaehlt_Datei_ohne_Infopaket()
        ' Three info packets from 23:59:58. With the one-second delay the first one is dropped,
        ' which leaves cues at 23:59:59 and at 00:00:00 across the year change.
        SchreibeM2t("clip.m2t", #12/31/2026 11:59:58 PM#, 3, 2)
        ' The recording is cut in its last packet, which begins with a sync byte.
        Dim teil(99) As Byte
        ' A 100-byte tail starts like a packet but is shorter than 188 bytes, and it must add no
        ' cue.
        teil(0) = 71
        Using datei As New FileStream(Pfad("clip.m2t"), FileMode.Append)
            datei.Write(teil, 0, teil.Length)
        End Using
        ' Five zero-filled packets have no sync byte and no info packet, so no srt is written and
        ' this file is the one fehler counts.
        File.WriteAllBytes(Pfad("leer.m2t"), New Byte(188 * 5 - 1) {})
        Dim ui As New Oberflaeche()
        ' One file dialog answer covers both files, then OK answers the closing message. The
        ' progress window is not modal, so it takes no answer.
        ui.Antworte(Oberflaeche.Datei(Pfad("clip.m2t"), Pfad("leer.m2t"))).Antworte(Oberflaeche.Ergebnis(DialogResult.OK))
        ui.Laufe(Sub(f)
                     Oberflaeche.Element(Of TextBox)(f, "TB_Zeile1").Text = "Urlaub"
                     Oberflaeche.Element(Of NumericUpDown)(f, "NUD_Verz_sec").Value = 1
                     Importiere(f, "RB_DateCamera")
                     Assert.Equal(1, Oberflaeche.Feld(f, "fehler"))
                 End Sub)
        Dim kamera = "F 2,8|1/50|+ 6 dB|Steady off|Exp.manual|WBauto"
        Assert.Equal("1" & vbLf & "00:00:01,001 --> 00:00:02,000" & vbLf & "Urlaub" & vbLf & "31.12.2026 - 23:59:59" & vbLf & kamera & vbLf & vbLf &
                     "2" & vbLf & "00:00:02,001 --> 00:00:03,000" & vbLf & "Urlaub" & vbLf & "01.01.2027 - 00:00:00" & vbLf & kamera & vbLf & vbLf, Lies(Pfad("clip.srt")))
        Assert.False(File.Exists(Pfad("leer.srt")))
        Assert.Equal({"m2t-Datei(en) auswählen ...", "Erfolgreiche Operation ..."}, ui.Dialoge)
    End Sub

    <Fact>
    Public Sub Importmodi_setzen_Datum_Uhrzeit_und_Kameradaten_in_die_Zeilen()
        SchreibeM2t("clip.m2t", #12/31/2026 11:59:59 PM#, 1, 0)
        Dim erwartet As New Dictionary(Of String, String) From {
            {"RB_Only_Date", "Z2" & vbLf & "31.12.2026"}, {"RB_Only_Clock", "Z2" & vbLf & "<b>23:59:59</b>"},
            {"RB_DateClockOne", "Z2" & vbLf & "31.12.2026 - 23:59:59"}, {"RB_DateClockTwo", "31.12.2026" & vbLf & "23:59:59"},
            {"RB_CameraOnly", "Z2" & vbLf & "F 2,8|1/50|+ 6 dB|Steady off|Exp.manual|WBauto"}}
        Dim ui As New Oberflaeche()
        ui.Laufe(Sub(f)
                     Oberflaeche.Element(Of TextBox)(f, "TB_Zeile2").Text = "Z2"
                     For Each modus In erwartet
                         Oberflaeche.Element(Of CheckBox)(f, "CB_NoTags").Checked = modus.Key <> "RB_Only_Clock"
                         Oberflaeche.Element(Of CheckBox)(f, "CB_Fett_Z3").Checked = True
                         ui.Antworte(Oberflaeche.Datei(Pfad("clip.m2t"))).Antworte(Oberflaeche.Ergebnis(DialogResult.OK))
                         Importiere(f, modus.Key)
                         Assert.Equal("1" & vbLf & "00:00:00,001 --> 00:00:01,000" & vbLf & modus.Value & vbLf & vbLf, Lies(Pfad("clip.srt")))
                         ' Deleting the srt keeps the next mode from meeting the overwrite
                         ' question, which would take an answer meant for a later dialog.
                         File.Delete(Pfad("clip.srt"))
                     Next
                 End Sub)
    End Sub

    <Fact>
    Public Sub Abbrechen_oder_Schliessen_des_Fortschrittsfensters_beendet_den_Import()
        ' 400 info packets with 50 filler packets each make a file long enough to stop in
        ' mid-scan, and zwei.m2t follows it in the same batch.
        SchreibeM2t("lang.m2t", #6/1/2026 12:00:00 PM#, 400, 50)
        SchreibeM2t("zwei.m2t", #6/1/2026 12:00:00 PM#, 3, 0)
        Dim ui As New Oberflaeche()
        For i = 1 To 2
            ui.Antworte(Oberflaeche.Datei(Pfad("lang.m2t"), Pfad("zwei.m2t"))).Antworte(Oberflaeche.Ergebnis(DialogResult.OK))
        Next
        ui.Laufe(Sub(f)
                     ' Stops the import once with the Abbrechen button and once by closing the
                     ' progress window.
                     For Each abbruch As Action(Of Form) In {Oberflaeche.Knopf("BTN_Abbrechen"), Sub(d As Form) d.Close()}
                         ui.Sobald("Fortschritt", abbruch)
                         Importiere(f, "RB_Only_Clock")
                         Dim hinweise = Lies(Pfad("lang.srt")).Split({"-->"}, StringSplitOptions.None).Length - 1
                         ' Some but not all of the 400 cues are written before the stop, and the
                         ' batch never reaches zwei.m2t.
                         Assert.InRange(hinweise, 1, 399)
                         Assert.False(File.Exists(Pfad("zwei.srt")))
                         File.Delete(Pfad("lang.srt"))
                     Next
                 End Sub)
        ' Two modal dialogs come up per run.
        Assert.Equal(4, ui.Dialoge.Count)
    End Sub
End Class
