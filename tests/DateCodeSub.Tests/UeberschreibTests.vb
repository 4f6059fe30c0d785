''' <summary>
''' Calls schreibe_srt five times against existing srt files and checks each answer to the overwrite
''' question: rename, skip, overwrite and rename all.
''' </summary>
Public Class UeberschreibTests
    Inherits MitOrdner

    <Fact>
    Public Sub Vorhandene_Datei_umbenennen_ueberspringen_ueberschreiben_alle_umbenennen()
        ' b[1].srt already exists, so renaming b.srt has to move on to b[2].
        For Each name In {"a.srt", "b.srt", "b[1].srt", "c.srt"}
            File.WriteAllText(Pfad(name), "alt")
        Next
        Dim frage As String = Nothing
        Dim ui As New Oberflaeche()
        ui.Antworte(Sub(d)
                        frage = Oberflaeche.Element(Of Label)(d, "LB_dateivorhanden").Text
                        Oberflaeche.Knopf("BTN_Umbenennen")(d)
                    End Sub)
        ui.Antworte(Oberflaeche.Knopf("BTN_Ueberspringen")).Antworte(Oberflaeche.Knopf("BTN_Ueberschreiben")).Antworte(Oberflaeche.Knopf("BTN_AlleUmbenennen"))
        ui.Laufe(Sub(f)
                     ' Answers in order: a.srt is renamed to a[1], then skipped, then overwritten,
                     ' and b.srt gets rename all. c.srt then asks nothing and goes to c[1].
                     For Each name In {"a.srt", "a.srt", "a.srt", "b.srt", "c.srt"}
                         Oberflaeche.Rufe(f, "schreibe_srt", Pfad(name), "", 0, 1, 0, 1, "")
                     Next
                     Assert.Equal(1, Oberflaeche.Feld(f, "fehler"))
                 End Sub)
        Assert.Contains("a.srt", frage)
        Assert.Equal(4, ui.Dialoge.Count)
        Dim neu = "1" & vbLf & "00:00:00,001 --> 00:00:01,000" & vbLf & "00:00:00" & vbLf & vbLf
        Assert.Equal(neu, Lies(Pfad("a.srt")))
        Assert.Equal(neu, Lies(Pfad("a[1].srt")))
        Assert.Equal(neu, Lies(Pfad("b[2].srt")))
        Assert.Equal(neu, Lies(Pfad("c[1].srt")))
        Assert.Equal({"a.srt", "a[1].srt", "b.srt", "b[1].srt", "b[2].srt", "c.srt", "c[1].srt"}, Directory.GetFiles(ordner).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n, StringComparer.Ordinal))
        ' Rename all left the old c.srt untouched.
        Assert.Equal("alt", File.ReadAllText(Pfad("c.srt")))
    End Sub
End Class
