''' <summary>
''' Starts the program through its generated Main and checks the main form's title, icon and
''' tooltip. It also checks that quitting asks a Progammende question whose answer decides whether
''' the program ends.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_zeigt_Hauptformular_mit_Ressourcen()
        Dim ui As New Oberflaeche()
        Dim titel As String = Nothing, symbol As Icon = Nothing, tipp As String = Nothing
        ui.Sobald("DateCodeSub", Sub(f)
                                     titel = f.Text
                                     symbol = f.Icon
                                     tipp = CType(Oberflaeche.Feld(f, "_ToolTip1"), ToolTip).GetToolTip(Oberflaeche.Element(Of Control)(f, "RB_DateCamera"))
                                     f.Close()
                                 End Sub)
        ' Closing the main form raises the Progammende question, and Yes ends the program, so
        ' Starte returns.
        ui.Antworte(Oberflaeche.Ergebnis(DialogResult.Yes))
        ui.Laufe(Sub(f) Oberflaeche.Starte())
        Assert.Equal("DateCodeSub 2.0", titel)
        Assert.NotSame(New Form().Icon, symbol)
        Assert.Contains("Kameradaten", tipp)
        Assert.Equal({"Progammende"}, ui.Dialoge)
    End Sub

    <Fact>
    Public Sub Beenden_fragt_und_Nein_laesst_das_Programm_offen()
        Dim ui As New Oberflaeche()
        ' After the first Beenden click, No keeps the form open. After the second, Yes disposes
        ' it.
        ui.Antworte(Oberflaeche.Ergebnis(DialogResult.No)).Antworte(Oberflaeche.Ergebnis(DialogResult.Yes))
        ui.Laufe(Sub(f)
                     f.Show()
                     Dim beenden = Oberflaeche.Element(Of Button)(f, "BTN_Beenden")
                     beenden.PerformClick()
                     Assert.True(f.Visible)
                     beenden.PerformClick()
                     Assert.True(f.IsDisposed)
                 End Sub)
        Assert.Equal({"Progammende", "Progammende"}, ui.Dialoge)
    End Sub
End Class
