''' <summary>A fresh temporary folder for each test, deleted afterwards.</summary>
Public MustInherit Class MitOrdner
    Implements IDisposable
    ''' <summary>
    ''' Each test class instance creates its own uniquely named temp folder, and xUnit makes one
    ''' instance per test and disposes it afterwards.
    ''' </summary>
    Protected ReadOnly ordner As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "dcs-" & Guid.NewGuid().ToString("N"))).FullName

    Protected Function Pfad(name As String) As String
        Return Path.Combine(ordner, name)
    End Function

    Protected Shared Function Lies(datei As String) As String
        ' Line endings become LF so expected text can be written with vbLf.
        Return File.ReadAllText(datei).Replace(vbCrLf, vbLf)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(ordner, True)
    End Sub
End Class
