Imports System.IO
Imports System.Text
''' <summary>
''' Main form. Cue text is built in shared fields (zeile_1 to zeile_3, vorspann) by
''' erstelle_vorspann or erstelle_vorspann_m2t, and schreibe_srt writes it out. The fields carry
''' state between these calls, so the order of the calls matters.
''' </summary>
Public Class DateCodeSub
    '---------------------------------------------------------
    'Globale Variablen:
    '---------------------------------------------------------
    Dim startzeit As Integer                'Startzeit in s
    Dim dauer As Integer                    'Laufzeit in s
    Dim intervall As Integer                'Anzeigeintervall des Untertitels in s
    Dim verzoegerung As Integer             'Startverzögerung in s
    Dim lfd_sub_nr As Integer               'laufende nummer des Untertitels
    Dim fehler As Integer                   'zählt "übersprungene" Dateien bei m2t-import => anzahl der fehler
    Dim zeile_1 As String                   'Untertitelzeile 1
    Dim zeile_2 As String                   'Untertitelzeile 2
    Dim zeile_3 As String                   'Untertitelzeile 3
    Dim vorspann As String                  'Gesamttext = vorspann + uhr
    Dim korrekte_zeit As Date               'aus m2t-Datei ausgelesene Zeit
    Dim nurTag As String                    'aus m2t-Datei ausgelesenes Datum
    Dim stunde As Integer                   'aktualisierter Wert für Stunden
    Dim minute As Integer                   'aktualisierter Wert für Minuten
    Dim sekunde As Integer                  'aktualisierter Wert für Sekunden
    Dim sekunden_gesamt As Integer
    Dim multi_rename As Boolean             'noch ein Flag
    ''' <summary>
    ''' Public so code outside this class can set it; both the batch loop and the packet loop test
    ''' it.
    ''' </summary>
    Public break As Boolean                 'Flag um die Verarbeitung abzubrechen
    Public durchgelaufen As Boolean         'Flag um speicherschreiben zu erkennen
    '----------------------------------------------------------
    'Globale Variablen für m2t-import Berechnung:
    '----------------------------------------------------------
    Dim b As Byte                           'Bytevariable (entspricht Auslesen eines Bytes)
    Dim wert As Byte                        'Bytevariable (grenzwertabfrage)
    Dim PID As Integer                      'entscheidende Variable (für Erkennen der PIDs)
    Dim PID_high As Integer                 'High-Teil der PID
    Dim PID_low As Integer                  'Low-Teil der PID
    Dim zaehler As Integer                  'zählt die gefundenen Info-Pakete
    Dim tc_zehntel As Integer               'Timecode Zehntel
    Dim tc_sec As Integer                   'Timecode Sekunden
    Dim tc_min As Integer                   'Timecode Minuten
    Dim tc_h As Integer                     'Timecode Stunden
    Dim rec_day As Integer                  'aufnahmedatum: Tag
    Dim rec_month As Integer                'aufnahmedatum: Monat
    Dim rec_year As Integer                 'aufnahmedatum: Jahr
    Dim rec_sec As Integer                  'Aufnahmezeit: Sekunden
    Dim rec_min As Integer                  'Aufnahmezeit: Minuten
    Dim rec_h As Integer                    'Aufnahmezeit: Stunden
    Dim kameradaten As String               'enthält Daten zu Blende, Verschlusszf., Anti-Shake usw.
    '----------------------------------------------------------
    Public Sub BTN_Speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Speichern.Click
        '***********************************************************************
        '******************  Button Speichern ************************************
        '***********************************************************************

        multi_rename = False
        break = False
        durchgelaufen = False
        zeile_1 = TB_Zeile1.Text
        'Uhrzeitimport aus m2t-Dateien:
        fehler = 0

        ' NumericUpDown values are Decimal, and the sum is converted to Integer on assignment.
        ' Example: 1 h 2 min 5 s = 3600 + 120 + 5 = 3725.
        verzoegerung = NUD_Verz_H.Value * 3600 + NUD_Verz_min.Value * 60 + NUD_Verz_sec.Value
        ' The designer limits NUD_Aktual_sec to 1 to 60, so intervall is never 0 and both cue
        ' loops advance.
        intervall = NUD_Aktual_sec.Value

        If CB_m2t_Import_on.Checked = True Then
            Dim file As String                                      'enthält Dateiname + Pfad
            Dim datei_srt As String                                 'srt-Dateiname + Pfad

            Dim datei_finder As OpenFileDialog = New OpenFileDialog()
            datei_finder.Multiselect = True                     'multiselect für mehrere Dateien
            datei_finder.Title = "m2t-Datei(en) auswählen ..."  'Neuer Titel des "öffnen"-Dialogfensters.

            'Standardöffnung: m2t-Datei:
            '---------------------------------------------------------------------------------------------------------
            datei_finder.Filter = "m2t-Datei (*.m2t)|*.m2t"
            If datei_finder.ShowDialog() = Windows.Forms.DialogResult.OK Then

                'Schleife m2t_für mehrfachauswahl (bis Abbruch):
                '-------------------------------------------------------------------------------------------------------
                Dim dateien As IEnumerator = datei_finder.FileNames.GetEnumerator()
                ' And evaluates both operands, so MoveNext runs before break is tested; a set
                ' break still ends the batch before the next file is written.
                While dateien.MoveNext() And break = False
                    zaehler = 0
                    file = dateien.Current
                    ' Left(..., Len - 4) drops the four characters of ".m2t". Example: "clip.m2t"
                    ' becomes "clip.srt" in the same folder.
                    datei_srt = Strings.Left(file, Len(file) - 4) & ".srt"      'srt-Datei-Namen erstellen

                    '########### Import der Daten und erstellen der Untertitel ###############################
                    schreibe_srt(datei_srt, vorspann, startzeit, dauer, verzoegerung, intervall, file)
                    'Modul zur Berechnung der Startzeit und Export des Untertitels 
                End While
                ' This message also appears after an interrupted batch. fehler counts skipped
                ' files, empty outputs and caught errors.
                MessageBox.Show("Die srt-Dateien wurden gespeichert" & vbNewLine & "Anzahl der Fehler/übersprungenen Dateien: " & fehler, "Erfolgreiche Operation ...", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Sie müssen schon irgendeine m2t-Datei auwählen!", "Keine Auswahl", MessageBoxButtons.OK, MessageBoxIcon.Error) 'keine Datei ausgewählt.
            End If

            'Normale srt-Datei - Datei mit gesonderter Laufzeit
            '--------------------------------------------------------------------------------------------------------
        Else  ' "Datei mit gesonderter Laufzeit"
            startzeit = NUD_Start_H.Value * 3600 + NUD_Start_min.Value * 60 + NUD_Start_sec.Value
            dauer = NUD_Dauer_H.Value * 3600 + NUD_Dauer_min.Value * 60 + NUD_Dauer_sec.Value
            zeile_2 = TB_Zeile2.Text
            zeile_3 = TB_Zeile3.Text

            ' And binds tighter than Or. The request is refused when all lines are empty and no
            ' clock is set, or whenever the delay is not below the duration, which would write no
            ' cue at all.
            If zeile_1 = "" And zeile_2 = "" And zeile_3 = "" And CB_Clock_On.Checked = False Or verzoegerung >= dauer Then
                MessageBox.Show("Einen leeren Untertitel kann ich nicht erzeugen!" & vbNewLine & "Bitte überprüfen Sie Ihre Eingaben!", "Das gibt nichts ...", MessageBoxButtons.OK, MessageBoxIcon.Error) 'keine Datei ausgewählt.
            Else
                ' erstelle_vorspann changes zeile_1 to zeile_3 in place, so it runs once per click
                ' on freshly loaded lines.
                erstelle_vorspann()
                ' The clock in the first cue shows the time at that cue's start. Example: start
                ' 10:00:00 with a 30 s delay gives a first cue at 00:00:30 showing 10:00:30; start
                ' 23:59:58 with a 2 s delay shows 00:00:00.
                startzeit = (startzeit + verzoegerung) Mod 86400        'Startverzögerung wird vor Speichervorgang einkalkuliert ...

                Dim datei_name As String = ""                           'Speicheradresse
                'Standardöffnung Speichern: srt-Datei:
                '--------------------------------------------------------------------------------------
                Dim datei_saver As SaveFileDialog = New SaveFileDialog()
                ' The existence check is done in schreibe_srt with its own dialog; a dialog prompt
                ' here would ask twice.
                datei_saver.OverwritePrompt = False                                     'Eigene Abfrage-Routine (immer ja).
                datei_saver.Filter = "SupRip-Datei (*.srt)|*.srt"
                datei_saver.Title = "Speichern der Untertitel-Datei"
                If datei_saver.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    datei_name = datei_saver.FileName

                    '----------- Schreibvorgang ----------------------------------------------------------------------------------
                    schreibe_srt(datei_name, vorspann, startzeit, dauer, verzoegerung, intervall, "")   'Modul zur Berechnung der uhr und Export der Datei
                Else
                    MessageBox.Show("Sie müssen schon einen Dateinamen angeben!", "Kein Name", MessageBoxButtons.OK, MessageBoxIcon.Error) 'keine Datei ausgewählt.
                End If
            End If
        End If
    End Sub
    Public Sub vorspann_vorbereiten()
        '------------------------------------------------------------------------------------------------------------
        'Berechnung der 2+3 Zeile bei Datei- und Uhrzeitanzeige untereinander:
        '------------------------------------------------------------------------------------------------------------
        If RB_DateClockTwo.Checked = True Then
            zeile_2 = nurTag
        Else
            zeile_2 = TB_Zeile2.Text
        End If
        'Vorspann erstellen:
        If RB_DateClockOne.Checked = True Then
            ' schreibe_srt appends the clock right after this text, so " - " separates date and
            ' time.
            zeile_3 = nurTag & " - " 'wird später mit der Uhrzeit #erstelle_vorspann() zusammengefügt
        ElseIf RB_Only_Date.Checked = True Then
            zeile_3 = nurTag
        Else
            zeile_3 = ""
        End If
    End Sub
    ''' <summary>
    ''' Int rounds down. Example: 3725 gives min 62 and s 5, then h 1 and min 2, so "01:02:05".
    ''' There is no wrap at 24 hours, and hours of 100 or more print with three digits.
    ''' </summary>
    Private Function sectostring(ByVal sec As Integer) As String
        '-----------------------------------------------------------------------------------------------------
        'Darstellung als Uhrzeit im Text (Modul wird für Berechnung Start, Dauer, Verzögerung-Uhrzeit verwandt)
        '-----------------------------------------------------------------------------------------------------
        Dim min As Integer
        Dim h As Integer
        Dim s As Integer
        Dim uhr As String

        min = Int(sec / 60)
        s = sec - min * 60
        h = Int(min / 60)
        min = min - h * 60
        uhr = h.ToString("00") & ":" & min.ToString("00") & ":" & s.ToString("00")
        Return uhr
    End Function
    Private Sub CB_Clock_On_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Clock_On.CheckedChanged
        '-----------------------------------------------------------------------------------------------
        'zeit_an_Enabled
        '-----------------------------------------------------------------------------------------------
        If CB_Clock_On.Checked = True Then
            NUD_Start_H.Enabled = True
            NUD_Start_min.Enabled = True
            NUD_Start_sec.Enabled = True
            LB_Start_H.Enabled = True
            LB_Start_min.Enabled = True
            LB_Start_sec.Enabled = True
            LB_Startzeit.Enabled = True
        Else
            NUD_Start_H.Enabled = False
            NUD_Start_min.Enabled = False
            NUD_Start_sec.Enabled = False
            LB_Start_H.Enabled = False
            LB_Start_min.Enabled = False
            LB_Start_sec.Enabled = False
            LB_Startzeit.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Application.Exit raises FormClosing, so this button also goes through the confirmation in
    ''' DateCodeSub_FormClosing.
    ''' </summary>
    Private Sub BTN_Beenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Beenden.Click
        '-----------------------------------------------------------------------------------------------
        'Programm beenden
        '-----------------------------------------------------------------------------------------------
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Handles FormClosing. Button2 (No) is the default, so Enter does not close the program;
    ''' e.Cancel keeps the form open.
    ''' </summary>
    Private Sub DateCodeSub_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '------------------------------------------------------------------------------------------------------------------
        'Abfrage, ob wirklich beendet werden soll ...
        'Nein-Taste per default aktiv ...
        '------------------------------------------------------------------------------------------------------------------
        Dim result As DialogResult
        result = MessageBox.Show("Wollen Sie das Programm wirklich beenden?", "Progammende", MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
        MessageBoxDefaultButton.Button2)
        If result = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub
    Private Sub CB_FontTagsStart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_FontTagsStart.CheckedChanged
        'Font-Tags nur am Anfang einfügen und nicht nach jeder Zeile (Font-Tags werden nicht von Mplayer ausgewertet)
        If CB_FontTagsStart.Checked = True Then
            LB_AlleZeilen.Visible = True
            ' CheckedChanged fires only on a real change, so these two handlers setting each other
            ' do not recurse.
            CB_NoTags.Checked = False

            CB_Fett_Z1.Enabled = True
            CB_Kurs_Z1.Enabled = True
            CB_UNL_Z1.Enabled = True
            CB_Gelb_Z1.Enabled = True
            CB_Weiss_Z1.Enabled = True

            CB_Fett_Z2.Enabled = False
            CB_Kurs_Z2.Enabled = False
            CB_UNL_Z2.Enabled = False
            CB_Gelb_Z2.Enabled = False
            CB_Weiss_Z2.Enabled = False

            CB_Fett_Z3.Enabled = False
            CB_Kurs_Z3.Enabled = False
            CB_UNL_Z3.Enabled = False
            CB_Gelb_Z3.Enabled = False
            CB_Weiss_Z3.Enabled = False
        Else
            ' Leaving start-only mode always falls back to no tags; per-line tags are reached only
            ' by unchecking CB_NoTags.
            CB_NoTags.Checked = True 'bei deaaktivierung wird wieder auf sichere Option zurückgestellt
            LB_AlleZeilen.Visible = False
        End If
    End Sub
    Private Sub CB_NoTags_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_NoTags.CheckedChanged
        '------------------------------------------------------------------------------------------------------------------
        'CB_NoTags aktiviert
        '------------------------------------------------------------------------------------------------------------------
        If CB_NoTags.Checked = True Then
            CB_FontTagsStart.Checked = False    'führt automatisch zu deaktivierung des Untermenüs

            CB_Fett_Z1.Enabled = False
            CB_Kurs_Z1.Enabled = False
            CB_UNL_Z1.Enabled = False
            CB_Gelb_Z1.Enabled = False
            CB_Weiss_Z1.Enabled = False

            CB_Fett_Z2.Enabled = False
            CB_Kurs_Z2.Enabled = False
            CB_UNL_Z2.Enabled = False
            CB_Gelb_Z2.Enabled = False
            CB_Weiss_Z2.Enabled = False

            CB_Fett_Z3.Enabled = False
            CB_Kurs_Z3.Enabled = False
            CB_UNL_Z3.Enabled = False
            CB_Gelb_Z3.Enabled = False
            CB_Weiss_Z3.Enabled = False
        Else
            CB_Fett_Z1.Enabled = True
            CB_Kurs_Z1.Enabled = True
            CB_UNL_Z1.Enabled = True
            CB_Gelb_Z1.Enabled = True
            CB_Weiss_Z1.Enabled = True

            CB_Fett_Z2.Enabled = True
            CB_Kurs_Z2.Enabled = True
            CB_UNL_Z2.Enabled = True
            CB_Gelb_Z2.Enabled = True
            CB_Weiss_Z2.Enabled = True

            CB_Fett_Z3.Enabled = True
            CB_Kurs_Z3.Enabled = True
            CB_UNL_Z3.Enabled = True
            CB_Gelb_Z3.Enabled = True
            CB_Weiss_Z3.Enabled = True
        End If
    End Sub
    Private Sub erstelle_vorspann()
        '-------------------------------------------------------------------------------------------------------------
        'erstelle_vorspann
        '-------------------------------------------------------------------------------------------------------------
        If CB_NoTags.Checked = True Then

            If zeile_1 <> "" Then zeile_1 = zeile_1 & vbNewLine
            If zeile_2 <> "" Then zeile_2 = zeile_2 & vbNewLine

            vorspann = zeile_1 & zeile_2 & zeile_3

        Else 'FontTags oder Keins
            '------------------------------------------------------------------------------------------------------------
            'Zeile_1
            '------------------------------------------------------------------------------------------------------------
            If zeile_1 <> "" Then
                If CB_Weiss_Z1.Checked = True Then
                    If CB_FontTagsStart.Checked = True Then                                     'entspricht auch zeile_2 und zeile_3
                        ' In start-only mode the colour goes in front as a <c:#RRGGBB> prefix with
                        ' no closing tag.
                        zeile_1 = "<c:#FFFFFF>" & zeile_1
                    Else
                        zeile_1 = "<font color=" & Chr(34) & "#ffffff" & Chr(34) & ">" & zeile_1 & "</font>"
                    End If
                End If

                If CB_Gelb_Z1.Checked = True Then                                               'zeile_2=Gelb und Weiß entfällt - zeile_3 alle Attribute
                    If CB_FontTagsStart.Checked = True Then
                        zeile_1 = "<c:#FFFF00>" & zeile_1                                       'entspricht auch zeile_2 und zeile_3
                    Else
                        zeile_1 = "<font color=" & Chr(34) & "#ffff00" & Chr(34) & ">" & zeile_1 & "</font>"
                    End If
                End If

                '-----------------------------------------------------------------------------------------------------------
                If CB_Fett_Z1.Checked = True Then
                    ' In per-line mode font ends up innermost and u outermost, for example
                    ' "<u><i><b><font color="#ffffff">Text</font></b></i></u>".
                    zeile_1 = "<b>" & zeile_1
                    If CB_FontTagsStart.Checked = False Then                                'entspricht auch zeile_2 und zeile_3
                        zeile_1 = zeile_1 & "</b>"
                    End If
                End If

                If CB_Kurs_Z1.Checked = True Then
                    zeile_1 = "<i>" & zeile_1
                    If CB_FontTagsStart.Checked = False Then
                        zeile_1 = zeile_1 & "</i>"
                    End If
                End If

                If CB_UNL_Z1.Checked = True Then
                    zeile_1 = "<u>" & zeile_1
                    If CB_FontTagsStart.Checked = False Then
                        zeile_1 = zeile_1 & "</u>"
                    End If
                End If
                'letzte zeile bzw. kein Text:
                zeile_1 = zeile_1 & vbNewLine
                '----------------------------------------------------------------------------------------------------------------------------------
            End If
            'Mach das Gleiche mit Zeile_2:
            '----------------------------------------------------------------------------------------------------------------------------------
            'zeile_2:
            'Schrift_Weiß und Schrift_Gelb + "end-Tag" auslassen falls CB_FontTagsStart = True:
            If zeile_2 <> "" Then  '1. alle Tags öffnen()
                If CB_FontTagsStart.Checked = False Then                                'entspricht dann auch zeile_3
                    If CB_Weiss_Z2.Checked = True Then
                        zeile_2 = "<font color=" & Chr(34) & "#ffffff" & Chr(34) & ">" & zeile_2 & "</font>"
                    End If

                    If CB_Gelb_Z2.Checked = True Then
                        zeile_2 = "<font color=" & Chr(34) & "#ffff00" & Chr(34) & ">" & zeile_2 & "</font>"
                    End If

                    If CB_Fett_Z2.Checked = True Then
                        zeile_2 = "<b>" & zeile_2 & "</b>"
                    End If

                    If CB_Kurs_Z2.Checked = True Then
                        zeile_2 = "<i>" & zeile_2 & "</i>"
                    End If

                    If CB_UNL_Z2.Checked = True Then
                        zeile_2 = "<u>" & zeile_2 & "</u>"
                    End If
                End If
                'Schnittpunkt zwischen Zeile 2 und 3 wenn CB_FontTagsStart.Checked = True)
                zeile_2 = zeile_2 & vbNewLine
            End If
            '----------------------------------------------------------------------------------------------------------------------------------
            If (zeile_3 <> "" Or CB_Clock_On.Checked = True Or RB_Only_Clock.Checked = True Or RB_DateClockTwo.Checked = True) And CB_FontTagsStart.Checked = False Then

                If CB_Weiss_Z3.Checked = True Then
                    zeile_3 = "<font color=" & Chr(34) & "#ffffff" & Chr(34) & ">" & zeile_3
                End If

                If CB_Gelb_Z3.Checked = True Then
                    zeile_3 = "<font color=" & Chr(34) & "#ffff00" & Chr(34) & ">" & zeile_3
                End If

                If CB_Fett_Z3.Checked = True Then
                    zeile_3 = "<b>" & zeile_3
                End If

                If CB_Kurs_Z3.Checked = True Then
                    zeile_3 = "<i>" & zeile_3

                End If

                If CB_UNL_Z3.Checked = True Then
                    zeile_3 = "<u>" & zeile_3
                End If
            End If
            vorspann = zeile_1 & zeile_2 & zeile_3
        End If

    End Sub
    Private Sub erstelle_vorspann_m2t()
        If RB_DateCamera.Checked = True Then
            ' korrekte_zeit is a Date set from a time-only string, so it turns into text as the
            ' time alone, in the current culture's format.
            zeile_2 = nurTag & " - " & korrekte_zeit
            zeile_3 = kameradaten

        ElseIf RB_CameraOnly.Checked = True Then
            zeile_2 = TB_Zeile2.Text
            zeile_3 = kameradaten
        ElseIf RB_DateClockTwo.Checked = True Then
            zeile_2 = nurTag
            zeile_3 = korrekte_zeit
        ElseIf RB_DateClockOne.Checked = True Then
            zeile_2 = TB_Zeile2.Text
            zeile_3 = nurTag & " - " & korrekte_zeit 'Leerzeichen wichtig! für Berechnung vorspann_vorbereiten()
        ElseIf RB_Only_Date.Checked = True Then
            zeile_2 = TB_Zeile2.Text
            zeile_3 = nurTag
        ElseIf RB_Only_Clock.Checked = True Then
            zeile_2 = TB_Zeile2.Text
            zeile_3 = korrekte_zeit

        End If

        If CB_NoTags.Checked = True Then

            If zeile_1 <> "" Then zeile_1 = zeile_1 & vbNewLine
            If zeile_2 <> "" Then zeile_2 = zeile_2 & vbNewLine

            vorspann = zeile_1 & zeile_2 & zeile_3

        Else 'FontTags oder Keins
            '------------------------------------------------------------------------------------------------------------
            'Zeile_1
            '------------------------------------------------------------------------------------------------------------
            If zeile_1 <> "" Then
                If CB_Weiss_Z1.Checked = True Then
                    If CB_FontTagsStart.Checked = True Then                                     'entspricht auch zeile_2 und zeile_3
                        zeile_1 = "<c:#FFFFFF>" & zeile_1
                    Else
                        zeile_1 = "<font color=" & Chr(34) & "#ffffff" & Chr(34) & ">" & zeile_1 & "</font>"
                    End If
                End If

                If CB_Gelb_Z1.Checked = True Then                                               'zeile_2=Gelb und Weiß entfällt - zeile_3 alle Attribute
                    If CB_FontTagsStart.Checked = True Then
                        zeile_1 = "<c:#FFFF00>" & zeile_1                                       'entspricht auch zeile_2 und zeile_3
                    Else
                        zeile_1 = "<font color=" & Chr(34) & "#ffff00" & Chr(34) & ">" & zeile_1 & "</font>"
                    End If
                End If

                '-----------------------------------------------------------------------------------------------------------
                If CB_Fett_Z1.Checked = True Then
                    zeile_1 = "<b>" & zeile_1
                    If CB_FontTagsStart.Checked = False Then                                'entspricht auch zeile_2 und zeile_3
                        zeile_1 = zeile_1 & "</b>"
                    End If
                End If

                If CB_Kurs_Z1.Checked = True Then
                    zeile_1 = "<i>" & zeile_1
                    If CB_FontTagsStart.Checked = False Then
                        zeile_1 = zeile_1 & "</i>"
                    End If
                End If

                If CB_UNL_Z1.Checked = True Then
                    zeile_1 = "<u>" & zeile_1
                    If CB_FontTagsStart.Checked = False Then
                        zeile_1 = zeile_1 & "</u>"
                    End If
                End If
                'letzte zeile bzw. kein Text:
                zeile_1 = zeile_1 & vbNewLine
                '----------------------------------------------------------------------------------------------------------------------------------
            End If
            'Mach das Gleiche mit Zeile_2:
            '----------------------------------------------------------------------------------------------------------------------------------
            'zeile_2: 
            'Schrift_Weiß und Schrift_Gelb + "end-Tag" auslassen falls CB_FontTagsStart = True:
            If zeile_2 <> "" Then  '1. alle Tags öffnen()
                If CB_FontTagsStart.Checked = False Then                                'entspricht dann auch zeile_3
                    If CB_Weiss_Z2.Checked = True Then
                        zeile_2 = "<font color=" & Chr(34) & "#ffffff" & Chr(34) & ">" & zeile_2 & "</font>"
                    End If

                    If CB_Gelb_Z2.Checked = True Then
                        zeile_2 = "<font color=" & Chr(34) & "#ffff00" & Chr(34) & ">" & zeile_2 & "</font>"
                    End If

                    If CB_Fett_Z2.Checked = True Then
                        zeile_2 = "<b>" & zeile_2 & "</b>"
                    End If

                    If CB_Kurs_Z2.Checked = True Then
                        zeile_2 = "<i>" & zeile_2 & "</i>"
                    End If

                    If CB_UNL_Z2.Checked = True Then
                        zeile_2 = "<u>" & zeile_2 & "</u>"
                    End If
                End If
                'Schnittpunkt zwischen Zeile 2 und 3 wenn CB_FontTagsStart.Checked = True)
                zeile_2 = zeile_2 & vbNewLine
            End If
            '----------------------------------------------------------------------------------------------------------------------------------
            If zeile_3 <> "" Then
                If CB_FontTagsStart.Checked = False Then

                    If CB_Weiss_Z3.Checked = True Then
                        zeile_3 = "<font color=" & Chr(34) & "#ffffff" & Chr(34) & ">" & zeile_3 & "</font>"
                    End If

                    If CB_Gelb_Z3.Checked = True Then
                        zeile_3 = "<font color=" & Chr(34) & "#ffff00" & Chr(34) & ">" & zeile_3 & "</font>"
                    End If

                    If CB_Fett_Z3.Checked = True Then
                        zeile_3 = "<b>" & zeile_3 & "</b>"
                    End If

                    If CB_Kurs_Z3.Checked = True Then
                        zeile_3 = "<i>" & zeile_3 & "</i>"
                    End If

                    If CB_UNL_Z3.Checked = True Then
                        zeile_3 = "<u>" & zeile_3 & "</u>"
                    End If
                End If
                vorspann = zeile_1 & zeile_2 & zeile_3
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes one SRT file. The parameters startzeit, dauer, verzoegerung and intervall shadow the
    ''' fields of the same names, so changes made here stay local. The branch taken depends on
    ''' CB_m2t_Import_on, not on whether m2t_file is empty.
    ''' </summary>
    Private Sub schreibe_srt(ByVal Datei As String, ByVal VVorspann As String, ByVal startzeit As Integer, ByVal dauer As Integer, ByVal verzoegerung As Integer, ByVal intervall As Integer, ByVal m2t_file As String)
        'VVorspann = String, der den Text enthält, der zu Beginn jedes Untertitels angezeigt wird
        'startzeit = Integer-Zahl, die die Startzeit des Untertitels in Sekunden enthält
        'dauer = Integer-Zahl, die die Gesamtlaufzeit in Sekunden enthält
        'verzoegerung = Integer-Zahl, die in Sekunden sagt, wie lange der erste Untertitel nicht angezeigt werden soll
        'intervall = Integer-Zahl mit dem Intervall, in dem die Zeitangabe sich ändert
        'datei = String, der Dateinamen + Pfad des zu erzeugenden Untertitels enthält
        '------------------------------------------------------------------------------------------------------------------------------------------------
        'Datei-Kontrolle:
        '------------------------------------------------------------------------------------------------------------------------------------------------
        Dim suffix As Integer
        Dim Datei_neu As String
        Dim kleine_form As New ueberschreibwarnung
        suffix = 1
        ' Drops the last four characters (".srt") to get the base for numbered names. Example:
        ' "clip.srt" exists, so "clip[1].srt" is tried, then "clip[2].srt", until a free name is
        ' found.
        Datei_neu = Strings.Left(Datei, Len(Datei) - 4)

        If File.Exists(Datei) Then
            ' After "rename all" (Response 4) later files of the same batch are renamed without
            ' asking; multi_rename is reset on each click of Speichern.
            If multi_rename = True Then
                Do While File.Exists(Datei)
                    Datei = Datei_neu & "[" & suffix & "].srt"
                    suffix = suffix + 1
                Loop
            Else
                kleine_form.LB_dateivorhanden.Text = "Die Datei" & vbNewLine & vbNewLine & System.IO.Path.GetFileName(Datei) & vbNewLine & vbNewLine & "existiert schon. Was soll ich tun?"
                kleine_form.ShowDialog(Me)

                ' Response 1 skips, 0 renames and 4 renames all. Any other value leaves Datei
                ' unchanged, so the writer below overwrites the existing file.
                Select Case kleine_form.Response

                    Case 1                          'überspringen
                        fehler = fehler + 1
                        Exit Sub

                    Case 0                          '<------- umbenennen!
                        Do While File.Exists(Datei)
                            Datei = Datei_neu & "[" & suffix & "].srt"
                            suffix = suffix + 1
                        Loop
                    Case 4                          '<-------alle! umbenennen
                        Do While File.Exists(Datei)
                            Datei = Datei_neu & "[" & suffix & "].srt"
                            suffix = suffix + 1
                        Loop
                        multi_rename = True
                End Select
            End If
        End If
        Me.Refresh()

        '-----------------------------------------------------------------------------------------------------------------------------------------------
        lfd_sub_nr = 1                                                      'erster Untertitel
        ' Everything from opening the writer onward is inside Try, so a failure on one file is
        ' counted in fehler and the batch goes on with the next file. Finally closes the writer,
        ' the m2t file and the progress window after such a failure too.
        Dim fs As StreamWriter = Nothing
        Dim data As FileStream = Nothing
        Dim Fortschritt As Fortschritt = Nothing
        Try
            '---------------- Schreiben der Datei
            fs = New StreamWriter(Datei, False, Encoding.Default)       '(Datei, True = an vorhandene Datei anhängen)

            '-  "Datei mit gesonderter Laufzeit": (ohne m2t-Import)
            '-----------------------------------------------------------------------------------------------------------------------------------------------
            If CB_m2t_Import_on.Checked = False Then
                'Wichtig: "schreibe_srt(datei_srt, vorspann, startzeit, dauer, verzoegerung, intervall, m2t_file)" muss in "Try" aufgerufen
                'werden um "Catch"-Effekt auszulösen (außerhalb nur Errorwarnung und u.U. Programmabbruch ...
                'Erstmal Verzögerung, ohne startzeit hochzuzählen bis Verzögerung = Dauer-Verzögerung,
                'Startzeit auch hochzählen, weil Uhr ....
                While verzoegerung < dauer
                    ' The loop ends because intervall is at least 1, and the last cue may end past
                    ' dauer. Example: dauer 10, delay 0, interval 3 give cues at 0, 3, 6 and 9,
                    ' the last ending at 00:00:12.
                    fs.WriteLine(lfd_sub_nr)                                                    'lfd_sub_nr
                    ' Each cue starts 1 ms after the previous one ends. Example: interval 2 and
                    ' verzoegerung 4 give "00:00:04,001 --> 00:00:06,000", then "00:00:06,001 -->
                    ' 00:00:08,000".
                    fs.WriteLine(sectostring(verzoegerung) & ",001 --> " & sectostring(verzoegerung + intervall) & ",000")

                    fs.Write(vorspann)
                    ' And binds tighter than Or. m2t import is off in this branch, so only
                    ' CB_Clock_On decides whether the clock is written.
                    If CB_Clock_On.Checked = True Or CB_m2t_Import_on.Checked = True And RB_Only_Date.Checked = False Then 'nur Zeit einblenden wenn zeit_an angewählt!!!
                        fs.Write(sectostring(startzeit))                                    'Startzeit muss vorher schon kalkuliert sein!
                    End If
                    ' zeile_3 already carries the opening tags from erstelle_vorspann, so it is
                    ' non-empty whenever a tag was opened. Closing font, b, i, u in this order
                    ' mirrors the opening, which put font innermost and u outermost. One </font>
                    ' is enough because Weiß and Gelb uncheck each other.
                    If CB_NoTags.Checked = False And zeile_3 <> "" And CB_FontTagsStart.Checked = False Then
                        If CB_Gelb_Z3.Checked = True Or CB_Weiss_Z3.Checked = True Then
                            fs.Write("</font>")

                        End If

                        If CB_Fett_Z3.Checked = True Then
                            fs.Write("</b>")
                        End If

                        If CB_Kurs_Z3.Checked = True Then
                            fs.Write("</i>")
                        End If

                        If CB_UNL_Z3.Checked = True Then
                            fs.Write("</u>")
                        End If
                    End If

                    fs.WriteLine()                                                           'ende der zeile uhrzeit "\r\n"                                   
                    fs.WriteLine()                                                           'eine leerzeile - ende des untertitels
                    '--------------------------------------------------------------------------------------------

                    '--------------------------------------------------------------------------------------------
                    'Variablen am Ende des "Durchlaufs" anpassen / Bedingten Durchlauf vorbereiten
                    '---------------------------------------------------------------------------------------------
                    lfd_sub_nr = lfd_sub_nr + 1                                             'laufende untertitelnummer hochzählen

                    verzoegerung = verzoegerung + intervall                                 'Verzögerung um kleinsten Zeitwert erhöhen 
                    startzeit = startzeit + intervall                                       'Uhrzeit um 1 erhöhen
                    ' 86399 is 23:59:59. Example: 86399 + 1 = 86400 wraps to 0, shown as
                    ' "00:00:00".
                    If startzeit > 86399 Then
                        startzeit = startzeit - 86400
                        If CB_m2t_Import_on.Checked = True And RB_Only_Clock.Checked = False Then
                            nurTag = korrekte_zeit.AddDays(1).ToString("dd/MM/yyyy") 'Tag zurücksetzen (Neuwert)
                            zeile_1 = TB_Zeile1.Text                                  'vorsichherhalber
                            vorspann_vorbereiten()
                            erstelle_vorspann()
                            VVorspann = vorspann
                        End If
                    End If
                End While


                'Wenn "CB_m2t_Import_on.Checked = True Then"
                '-----------------------------------------------------------------------------------------------------------------------------------------------

            Else
                'm2t-Importdateien:
                Dim blende As SortedList                            'Collektion der Blendenwerte
                Dim expo As SortedList                              'Collektion der Belichtungsmodi
                Dim whiteb As SortedList                            'collektion der weißabgleich-modi
                ' Each list maps a raw byte value at a fixed packet offset to the text appended to
                ' kameradaten. The keys must stay Integer, because data.ReadByte returns Integer
                ' and SortedList compares keys by type.
                blende = New SortedList
                expo = New SortedList
                whiteb = New SortedList

                'möglich => 3 fundstellen!
                'Blende
                blende.Add(254, "F 18")
                blende.Add(220, "F 11")
                blende.Add(216, "F 8")
                blende.Add(214, "F 6,8")
                blende.Add(212, "F 5,6")
                blende.Add(210, "F 4,8")
                blende.Add(208, "F 4,0")
                blende.Add(206, "F 3,4")
                blende.Add(204, "F 2,8")
                blende.Add(202, "F 2,4")
                blende.Add(200, "F 2,0")
                blende.Add(199, "F 1,8")

                'Shutter_speed
                expo.Add(159, "|1/3")
                expo.Add(80, "|1/6")
                expo.Add(40, "|1/12")
                expo.Add(101, "|1/25")
                expo.Add(51, "|1/50")
                expo.Add(213, "|1/60")
                expo.Add(25, "|1/100")
                expo.Add(234, "|1/120")
                expo.Add(188, "|1/150")
                expo.Add(131, "|1/215")
                expo.Add(94, "|1/300")
                expo.Add(66, "|1/425")
                expo.Add(47, "|1/600")
                expo.Add(28, "|1/1.000")
                expo.Add(23, "|1/1.250")
                expo.Add(16, "|1/1.750")
                expo.Add(11, "|1/2.500")
                expo.Add(8, "|1/3.500")
                expo.Add(5, "|1/6.000")
                expo.Add(3, "|1/10.000")

                'White_balance
                whiteb.Add(31, "|WBauto")
                whiteb.Add(100, "|WBout")
                whiteb.Add(97, "|WBin")
                whiteb.Add(95, "|WBdirect")
                '-----------------------------------------------------------------------------------------
                Dim lesezeiger As Long                              'Auslesezeiger in Byte

                Dim tc_gesamt As Integer                            'Timecode in s
                Dim tc_start As Integer
                lesezeiger = 0                                      'Auslesezeiger wird auf Byte Null gesetzt
                tc_start = -1

                Dim m2t_info As New FileInfo(m2t_file)             'Instanz zur Erkennung der Dateigröße
                data = New FileStream(m2t_file, FileMode.Open, FileAccess.Read)   'Erzeugt Klasse zum Auslesen + Dateiüberschrift[In, Out, Read]
                Fortschritt = New Fortschritt

                ' Maximum is the number of 188-byte packets, a cut last one included, since the scan
                ' steps a whole packet past it. Example: 1,880,000 bytes give 10,000, 1,880,100 give
                ' 10,001.
                Fortschritt.Fortschrittsbalken.Maximum = Math.Ceiling(m2t_info.Length / 188)     'Dateilänge (byte) / 188  --Maximumeinstellung
                Fortschritt.Fortschrittsbalken.Value = 0
                Fortschritt.LB_Fortschritt_Datei.Text = System.IO.Path.GetFileName(Datei)

                ' Show is modeless, so this method keeps running. Refresh paints the form at once,
                ' because no messages are processed until DoEvents.
                Fortschritt.Show()
                Fortschritt.Refresh()
                durchgelaufen = False
                ' One pass of the outer loop covers the scan up to the next info packet, so
                ' progress and DoEvents run once per info packet and once at the end of the file.
                While lesezeiger < m2t_info.Length - 1 And break = False
                    ' PID is reset so that the inner loop, which stops on PID 2065, runs again for
                    ' the next packet.
                    PID = 0
                    While PID <> 2065 And lesezeiger < m2t_info.Length And break = False
                        ' The seek is needed on every pass. lesezeiger moves by 1 or 188 bytes,
                        ' while the stream moves by however many bytes were read, so the two only
                        ' agree after this seek.
                        data.Seek(lesezeiger, SeekOrigin.Begin)                             'setzt Beginn am Anfang der Datei
                        ' 71 is the transport-stream sync byte 0x47; a packet is only parsed where
                        ' one is found.
                        b = data.ReadByte                                                   'liest das erste Byte nach der Dateibeginn-Seek-Anweisung aus
                        '-------------------- PIDs auslesen -----------------------------------------
                        'sucht nach dem Info-Paket, um zeit-code startsekunde auszulesen:
                        If b = 71 Then                                                      'nur wenn sync-byte gefunden wurde "Dezimalwert 71"
                            ' lesezeiger already points at the next 188-byte packet, but the stream
                            ' is still just past the sync byte, so the two reads below come from
                            ' offsets 1 and 2 of the current packet.
                            lesezeiger = lesezeiger + 188                                   'weiter 188 Byte
                            PID_high = data.ReadByte                                        'eine Byte weiter liest den High-Teil der PID aus!
                            PID_low = data.ReadByte                                         'jetzt Low-Teil der PID aus!
                            ' A transport-stream PID is 13 bits: the low five bits of header byte
                            ' 1 and all of byte 2. Example: bytes 40 and 17 give (40 And 31) * 256
                            ' + 17 = 8 * 256 + 17 = 2065, the PID this loop stops on.
                            PID = (PID_high And 31) * 256 + PID_low                         'PID zusammensetzen
                            If PID = 2065 Then
                                'Info-Paket gefunden, lese Daten aus: <------------
                                zaehler = zaehler + 1
                                '-----------------------------------------------------------------------------------
                                'TC_zehntel:
                                data.Seek(101, SeekOrigin.Current)                          'verschiebe anzeigezeitpunkt -> Timecode 101 Byte
                                ' Offsets below count from the start of the packet. Sync and PID
                                ' took bytes 0 to 2, the seek of 101 lands on byte 104, and bytes
                                ' 104 to 107 are read as frames, seconds, minutes and hours.
                                tc_zehntel = data.ReadByte()

                                tc_sec = data.ReadByte()
                                tc_min = data.ReadByte()
                                tc_h = data.ReadByte()

                                'Wertberechnung (2 * 4 bitwertige-Bytes mussen zusammengefügt werden ...
                                'Umrechnung von drop-frame in normale Zeitangaben:
                                '---------------------------------------------------------------------
                                tc_zehntel = (tc_zehntel And 48) / 1.6 + (tc_zehntel And 15)
                                'Same action to the other flags ...
                                tc_sec = (tc_sec And 112) / 1.6 + (tc_sec And 15)
                                ' Each byte holds two BCD digits. The masked tens bits are worth
                                ' 16 per digit, and dividing by 1.6 turns that into 10 per digit.
                                ' Example: byte 55 (0x37) gives (55 And 112) = 48, 48 / 1.6 = 30,
                                ' plus (55 And 15) = 7, so 37. The slightly inexact quotient is
                                ' rounded on assignment to Integer.
                                tc_min = (tc_min And 112) / 1.6 + (tc_min And 15)
                                ' Mask 48 keeps only tens digits 0 to 3 for hours and frames,
                                ' while mask 112 keeps 0 to 7 for minutes and seconds.
                                tc_h = (tc_h And 48) / 1.6 + (tc_h And 15)                  'gibt stunden
                                ' The frame byte is left out, so tc_gesamt counts whole seconds only.
                                tc_gesamt = tc_h * 3600 + tc_min * 60 + tc_sec              'berechnet Gesamt-Startzeit der Daten in m2t! (in Sekunden)
                                ' The first info packet's timecode becomes the zero point, and
                                ' later packets are measured against it. The -1 marker is reset on
                                ' every call, so each file has its own zero point.
                                If tc_start = -1 Then tc_start = tc_gesamt                  ' nur beim ersten Treffer wird der startwert quasi "abgehakt"

                                'recording-date: ----------------------------------------------------------------------------------------------------------------
                                data.Seek(1, SeekOrigin.Current)                            'Marker um 1 weiteres Byte verschieben <<<------- !! Wichtig !!!
                                ' After the four timecode bytes, byte 108 is skipped and bytes 109
                                ' to 111 are read as day, month and year.
                                rec_day = data.ReadByte()                                  'rec_day
                                rec_month = data.ReadByte()                                'rec_month
                                rec_year = data.ReadByte()                                  'rec_year
                                'Wertberechnung (2 * 4 bitwertige-Bytes mussen zusammengefügt werden ...
                                rec_day = (rec_day And 48) / 1.6 + (rec_day And 15)
                                ' Month tens can only be 0 or 1, hence mask 16. The year tens use
                                ' the whole upper nibble (240) and 2000 is added, so only a
                                ' two-digit year is stored in the packet.
                                rec_month = (rec_month And 16) / 1.6 + (rec_month And 15)
                                rec_year = (rec_year And 240) / 1.6 + (rec_year And 15) + 2000

                                'recording-time:
                                data.Seek(1, SeekOrigin.Current)                           'nur um 1 byte weitersetzen da auch LF zu TC-day gehört!
                                ' Byte 112 is skipped and bytes 113 to 115 are read as seconds,
                                ' minutes and hours of the recording time.
                                rec_sec = data.ReadByte()                                  'low-frame-rate
                                rec_min = data.ReadByte()
                                rec_h = data.ReadByte()
                                'Wertberechnung (2 * 4 bitwertige-Bytes mussen zusammengefügt werden ...
                                rec_sec = (rec_sec And 112) / 1.6 + (rec_sec And 15)
                                rec_min = (rec_min And 112) / 1.6 + (rec_min And 15)
                                ' Mask 48 lets hours decode up to 39. A value over 23 makes the
                                ' conversion of the time string into korrekte_zeit throw, which
                                ' the general Catch reports and counts in fehler.
                                rec_h = (rec_h And 48) / 1.6 + (rec_h And 15)

                                'Zusatzinfos: --> Weitere Selbstbaumodi möglich!
                                'Blende:------------------------------------------------------------------------------------------------------------------------
                                data.Seek(24, SeekOrigin.Current)
                                ' Aperture comes from byte 140 (116 + 24). The SortedList indexer
                                ' returns Nothing for an unknown key, so an unlisted byte value
                                ' adds no text instead of throwing.
                                kameradaten = blende(data.ReadByte)                                  'liest Wert aus und gibt Wert aus Modikollektion aus (Blende)
                                ' From byte 141 a seek of 11 reaches byte 152, the shutter byte.
                                data.Seek(11, SeekOrigin.Current)
                                kameradaten = kameradaten & expo(data.ReadByte)                      'liest Wert aus und gibt Wert aus Modikollektion aus (shutterspeed)
                                ' Back from byte 153 to byte 141 for the gain.
                                data.Seek(-12, SeekOrigin.Current)                                  'schiebt Bytemarker wieder um 12 Byte zurück!
                                ' Gain is the low three bits minus one, times 3. Example: low bits
                                ' 3 give (3 - 1) * 3 = 6, written "|+ 6 dB"; low bits 0 give "|+
                                ' -3 dB".
                                kameradaten = kameradaten & "|+ " & ((data.ReadByte() And 7) - 1) * 3 & " dB"  'wegen eigenaartiger Daten ...
                                ' From byte 142 to byte 146, the SteadyShot byte; only its top bit
                                ' (a value above 127) is tested.
                                data.Seek(4, SeekOrigin.Current)

                                'SteadyShot-Info:  alles > 127 = steadyshot off
                                wert = data.ReadByte()
                                If wert > 127 Then
                                    kameradaten = kameradaten & "|Steady off"
                                Else
                                    kameradaten = kameradaten & "|Steady on"
                                End If
                                ' Back from byte 147 to byte 141. Auto exposure is read from the
                                ' same byte as the gain, and white balance from byte 142 right
                                ' after it.
                                data.Seek(-6, SeekOrigin.Current)


                                'Autobelichtung:
                                wert = data.ReadByte()
                                If wert > 64 Then
                                    kameradaten = kameradaten & "|Exp.manual"
                                Else
                                    kameradaten = kameradaten & "|Exp.auto"
                                End If

                                'lese die Weißabgleichdaten aus!
                                kameradaten = kameradaten & whiteb(data.ReadByte)                    'liest weißabgleichparameter aus

                                'Daten in korrekte Form bringen:
                                'Zeit
                                korrekte_zeit = rec_h.ToString("00") & ":" & rec_min.ToString("00") & ":" & rec_sec.ToString("00")
                                sekunden_gesamt = rec_h * 3600 + rec_min * 60 + rec_sec
                                nurTag = rec_day.ToString("00") & "." & rec_month.ToString("00") & "." & rec_year
                                stunde = rec_h
                                minute = rec_min
                                sekunde = rec_sec

                                'test ob dateistart erreicht ist: -----------------------------------------------------------------------
                                '----------------Erstellt den Vorspann (vorspann)---------------------------------------------------------
                                If tc_gesamt - tc_start >= verzoegerung Then
                                    'Erstellen der Vorspann-Variable
                                    zeile_1 = TB_Zeile1.Text                                            'Lese Textbox, ob irgendwas verändert wurde ...  
                                    ' zeile_1 was just reloaded from the text box because
                                    ' erstelle_vorspann_m2t appends tags and a line break to it;
                                    ' without the reload they would pile up on every cue. A cue is
                                    ' written only once the timecode since the first info packet
                                    ' has reached verzoegerung.
                                    erstelle_vorspann_m2t()

                                    ' Cue times come from verzoegerung, not from the timecode.
                                    ' Example: delay 0, interval 1, first packet at timecode
                                    ' 10:00:00 gives "00:00:00,001 --> 00:00:01,000"; the next cue
                                    ' waits for a timecode of at least 10:00:01. After a jump in
                                    ' the timecode, each following info packet writes one cue
                                    ' until verzoegerung has caught up.
                                    fs.WriteLine(lfd_sub_nr)                                            'lfd_sub_nr
                                    fs.WriteLine(sectostring(verzoegerung) & ",001 --> " & sectostring(verzoegerung + intervall) & ",000")

                                    fs.Write(vorspann)                                                  'Vorspann enthält alle 3 Zeilen ....
                                    fs.WriteLine()                                                      'ende der zeile uhrzeit "\r\n"                                   
                                    fs.WriteLine()                                                      'eine leerzeile - ende des untertitels
                                    '--------------------------------------------------------------------------------------------

                                    'Variablen am Ende des "Durchlaufs" anpassen / Bedingten Durchlauf vorbereiten
                                    lfd_sub_nr = lfd_sub_nr + 1                                         'laufende untertitelnummer hochzählen
                                    ' verzoegerung is the ByVal parameter, so every file in a
                                    ' batch starts again from the delay the caller passed.
                                    verzoegerung = verzoegerung + intervall                             'Verzögerung um kleinsten Zeitwert erhöhen 

                                End If

                            End If
                        Else
                            ' Without a sync byte the scan moves on by a single byte, so it finds
                            ' packet boundaries even when the file does not start on one.
                            lesezeiger = lesezeiger + 1
                        End If                                                                      'End If Anfang: (b= 71) = sync-Byte

                    End While
                    Fortschritt.Fortschrittsbalken.Value = Int(lesezeiger / 188) 'Fortschritt aktualisieren
                    ' DoEvents processes pending window messages, which keeps the forms painted
                    ' and lets a handler that sets the Public break flag take effect between
                    ' packets.
                    My.Application.DoEvents()                                  'Oberfläche auch aktualisieren ...
                End While
                '-----------------------------------------------------------------------------------------------------------
                durchgelaufen = True                                                                    'M2t-Prozess wurde erfolgreich beendet!
                Fortschritt.Hide()
                Fortschritt.Close()
                data.Close()
            End If

            '---------------------------------------------------------------------------------------------------------------------------------------
            'Until verzoegerung >= dauer (bei m2t = Ende der Datei!) => "Datei mit gesonderter Laufzeit"
            '-------------------------------------------------------------------------------------------------------------------------------------------
            fs.Close()                                                          'nimmt die letzte Zeile und legt sie in der Datei ab. (sonst wird sie nicht geschrieben!)
            fs = Nothing
            ' lfd_sub_nr still at 1 means no cue was written, for example when no info packet was
            ' found. The empty file is deleted and counted in fehler.
            If lfd_sub_nr = 1 Then
                File.Delete(Datei)
                fehler = fehler + 1
            End If
        Catch exc As IOException
            ' IOException must stay before the general Exception, since the first matching Catch
            ' wins.
            MessageBox.Show("Es ist ein Fehler beim Speichern aufgetreten:" & _
            vbNewLine & vbNewLine & "Die Datei" & vbNewLine & vbNewLine & Datei & vbNewLine & vbNewLine & "wird verwandt!", "Speicherfehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            fehler = fehler + 1
        Catch exp As Exception
            MessageBox.Show("Es ist ein Fehler aufgetreten:" & vbNewLine & exp.Message, "Sonstiger Fehler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            fehler = fehler + 1
        Finally
            If fs IsNot Nothing Then fs.Close()
            If data IsNot Nothing Then data.Close()
            ' Dispose, not Close: Close during a scan counts as Abbrechen and would end the batch.
            If Fortschritt IsNot Nothing Then Fortschritt.Dispose()
        End Try
    End Sub
    Private Sub CB_m2t_Import_on_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_m2t_Import_on.CheckedChanged
        '-------------------------------------------------------------------------------------------------------
        'm2t Import checked
        '-------------------------------------------------------------------------------------------------------
        If CB_m2t_Import_on.Checked = True Then
            RB_DateClockOne.Enabled = True                                  'standardeinstellung bei einrichten
            RB_DateClockOne.Checked = True
            RB_DateClockTwo.Enabled = True
            RB_Only_Clock.Enabled = True
            RB_Only_Date.Enabled = True
            Panel_m2t_Import.Enabled = True

            ' The clock option is off in m2t mode; the time comes from the recording instead.
            CB_Clock_On.Checked = False                                     'zeitanzeige None-Value => wird bei Importvariable gelöscht
            CB_Clock_On.Enabled = False

            NUD_Start_H.Enabled = False
            NUD_Start_min.Enabled = False
            NUD_Start_sec.Enabled = False
            NUD_Dauer_H.Enabled = False
            NUD_Dauer_min.Enabled = False
            NUD_Dauer_sec.Enabled = False

            LB_Start_H.Enabled = False
            LB_Start_min.Enabled = False
            LB_Start_sec.Enabled = False
            LB_Startzeit.Enabled = False
            LB_Dauer.Enabled = False
            LB_Dauer_H.Enabled = False
            LB_Dauer_min.Enabled = False
            LB_Dauer_sec.Enabled = False

        Else

            RB_DateClockOne.Enabled = False
            RB_DateClockTwo.Enabled = False
            RB_Only_Clock.Enabled = False
            RB_Only_Date.Enabled = False

            RB_DateClockOne.Checked = False                                 'wird auch auf false gesetzt, da "unsichtbar" wählbar, "visible=false"
            RB_DateClockTwo.Checked = False
            RB_Only_Clock.Checked = False
            RB_Only_Date.Checked = False

            Panel_m2t_Import.Enabled = False
            CB_Clock_On.Checked = True
            CB_Clock_On.Enabled = True

            NUD_Start_H.Enabled = True
            NUD_Start_min.Enabled = True
            NUD_Start_sec.Enabled = True
            NUD_Dauer_H.Enabled = True
            NUD_Dauer_min.Enabled = True
            NUD_Dauer_sec.Enabled = True

            LB_Start_H.Enabled = True
            LB_Start_min.Enabled = True
            LB_Start_sec.Enabled = True
            LB_Startzeit.Enabled = True
            LB_Dauer.Enabled = True
            LB_Dauer_H.Enabled = True
            LB_Dauer_min.Enabled = True
            LB_Dauer_sec.Enabled = True

            ' This must follow the clearing above. Unchecking RB_DateClockOne and RB_DateClockTwo
            ' fires their handlers, which disable these boxes without testing Checked.
            TB_Zeile2.Enabled = True                                        'wird bei fehlendem Panel3_m2_Import nicht von sperre aufgehoben
            LB_Z2.Enabled = True
            TB_Zeile3.Enabled = True
            LB_Z3.Enabled = True

        End If
    End Sub
    '----------------------------------------------------------------------------------------------------------------------
    Private Sub RB_Only_Date_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Only_Date.CheckedChanged
        If RB_Only_Date.Checked = True Then
            TB_Zeile2.Enabled = True
            LB_Z2.Enabled = True

            TB_Zeile3.Enabled = False
            LB_Z3.Enabled = False
        End If
    End Sub

    Private Sub RB_Only_Clock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_Only_Clock.CheckedChanged
        If RB_Only_Clock.Checked = True Then
            TB_Zeile2.Enabled = True
            LB_Z2.Enabled = True

            TB_Zeile3.Enabled = False
            LB_Z3.Enabled = False
        End If

    End Sub

    Private Sub RB_DateClockOne_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_DateClockOne.CheckedChanged
        TB_Zeile2.Enabled = True
        LB_Z2.Enabled = True

        TB_Zeile3.Enabled = False
        LB_Z3.Enabled = False

    End Sub

    Private Sub RB_DateClockTwo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_DateClockTwo.CheckedChanged
        TB_Zeile2.Enabled = False
        LB_Z2.Enabled = False

        TB_Zeile3.Enabled = False
        LB_Z3.Enabled = False
    End Sub

    Private Sub RB_DateCamera_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_DateCamera.CheckedChanged
        TB_Zeile2.Enabled = False
        LB_Z2.Enabled = False

        TB_Zeile3.Enabled = False
        LB_Z3.Enabled = False
    End Sub

    Private Sub RB_CameraOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB_CameraOnly.CheckedChanged
        TB_Zeile2.Enabled = True
        LB_Z2.Enabled = True

        TB_Zeile3.Enabled = False
        LB_Z3.Enabled = False
    End Sub

    '----------------------------------------------------------------------------------------------------------------------------------------------
    '--Schrift-Farbauswahl (Es kann nur entweder Weiß oder Gelb ausgewählt sein!, CB's setzen sich gegenseitig zurück) --
    '----------------------------------------------------------------------------------------------------------------------------------------------
    'Zeile_1:
    Private Sub CB_Weiss_Z1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Weiss_Z1.CheckedChanged
        ' The other box's handler acts only when its own box is checked, so there is no
        ' back-and-forth, and at most one colour tag is opened per line.
        If CB_Weiss_Z1.Checked = True Then
            CB_Gelb_Z1.Checked = False
        End If
    End Sub
    Private Sub CB_Gelb_Z1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Gelb_Z1.CheckedChanged
        If CB_Gelb_Z1.Checked = True Then
            CB_Weiss_Z1.Checked = False
        End If
    End Sub
    'Zeile_2
    Private Sub CB_Weiss_Z2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Weiss_Z2.CheckedChanged
        If CB_Weiss_Z2.Checked = True Then
            CB_Gelb_Z2.Checked = False
        End If
    End Sub
    Private Sub CB_Gelb_Z2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Gelb_Z2.CheckedChanged
        If CB_Gelb_Z2.Checked = True Then
            CB_Weiss_Z2.Checked = False
        End If
    End Sub
    'Zeile_3:
    Private Sub CB_Weiss_Z3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Weiss_Z3.CheckedChanged
        If CB_Weiss_Z3.Checked = True Then
            CB_Gelb_Z3.Checked = False
        End If
    End Sub

    Private Sub CB_Gelb_Z3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_Gelb_Z3.CheckedChanged
        If CB_Gelb_Z3.Checked = True Then
            CB_Weiss_Z3.Checked = False
        End If
    End Sub
End Class
