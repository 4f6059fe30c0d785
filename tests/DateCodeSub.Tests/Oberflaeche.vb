Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test on its own STA thread as the program's UI thread, with the DateCodeSub default
''' instance that My.Application uses as main form. A timer on that thread answers the modal
''' dialogs that the program opens, in the order given, and records their captions.
''' </summary>
Friend Class Oberflaeche
    ''' <summary>
    ''' Answers go to modal dialogs in the order those dialogs first appear. Once the queue is
    ''' empty, later dialogs are cancelled.
    ''' </summary>
    Private ReadOnly antworten As New Queue(Of Action(Of Form))
    ''' <summary>
    ''' Keeps a modal form from being answered twice, because the 10 ms timer sees an open dialog on
    ''' many ticks.
    ''' </summary>
    Private ReadOnly gesehen As New HashSet(Of Form)
    ''' <summary>
    ''' One-shot actions keyed by form Name. Each is removed when it runs, and a second Sobald for
    ''' the same name replaces the first.
    ''' </summary>
    Private ReadOnly wartend As New Dictionary(Of String, Action(Of Form))
    Public ReadOnly Dialoge As New List(Of String)

    ''' <summary>Answers the next modal dialog.</summary>
    Public Function Antworte(antwort As Action(Of Form)) As Oberflaeche
        antworten.Enqueue(antwort)
        Return Me
    End Function

    ''' <summary>Runs aktion once, as soon as the form with this Name is open.</summary>
    Public Function Sobald(name As String, aktion As Action(Of Form)) As Oberflaeche
        wartend(name) = aktion
        Return Me
    End Function

    Public Shared Function Ergebnis(wert As DialogResult) As Action(Of Form)
        ' Setting DialogResult closes a modal form, and ShowDialog returns this value.
        Return Sub(d) d.DialogResult = wert
    End Function

    Public Shared Function Knopf(name As String) As Action(Of Form)
        Return Sub(d) Element(Of Button)(d, name).PerformClick()
    End Function

    ''' <summary>Types the names into a file dialog, several ones in quotes, and accepts.</summary>
    Public Shared Function Datei(ParamArray namen As String()) As Action(Of Form)
        Return Sub(d)
                   ' The file name box is the first plain ComboBox, not a subclass, with the
                   ' editable DropDown style, found depth-first.
                   Dim feld = Alle(d).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                   ' A single name goes in as it is. Several go in quoted and separated by spaces,
                   ' such as "a.m2t" "b.m2t".
                   feld.Text = If(namen.Length = 1, namen(0), String.Join(" ", namen.Select(Function(n) """" & n & """")))
                   CType(d.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Public Shared Function Element(Of T As Control)(f As Control, name As String) As T
        ' Searches all descendants and takes the first match, and throws if no control has that
        ' name.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Alle(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(k) {k}.Concat(Alle(k)))
    End Function

    ''' <summary>Reads a private field of the form.</summary>
    Public Shared Function Feld(f As Object, name As String) As Object
        ' Finds public or non-public instance fields. A missing name makes GetField return
        ' Nothing, and the GetValue call then fails.
        Return f.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(f)
    End Function

    ''' <summary>Calls a private method of the form.</summary>
    Public Shared Sub Rufe(f As Object, name As String, ParamArray args As Object())
        f.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, args)
    End Sub

    Public Shared Sub Starte()
        ' Runs the program's generated Main, so the main form and its message loop start on the
        ' calling thread. The call returns only when the application ends.
        GetType(DateCodeSub).Assembly.GetType("DateCodeSub.My.MyApplication").GetMethod("Main", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Nothing, {New String() {}})
    End Sub

    Private Shared Function Standardinstanz() As DateCodeSub
        ' The default instance is created on first access, so the test drives the same form the
        ' application uses.
        Dim forms = GetType(DateCodeSub).Assembly.GetType("DateCodeSub.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty("DateCodeSub").GetValue(forms), DateCodeSub)
    End Function

    Public Sub Laufe(test As Action(Of DateCodeSub))
        Dim fehler As Exception = Nothing
        Dim faden As New Thread(Sub()
                                    ' German culture matches the date and number formats in the
                                    ' expected strings, such as 31.12.2026.
                                    Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                                    ' This timer ticks only while the thread pumps messages, that
                                    ' is, while a dialog or the application loop is running.
                                    Dim uhr As New System.Windows.Forms.Timer With {.Interval = 10}
                                    AddHandler uhr.Tick, AddressOf Pruefe
                                    uhr.Start()
                                    Try
                                        test(Standardinstanz())
                                    Catch ex As Exception
                                        fehler = ex
                                    Finally
                                        uhr.Stop()
                                    End Try
                                End Sub)
        ' Dialogs need an STA thread. As a background thread, a hung test does not keep the
        ' process alive after the timeout.
        faden.IsBackground = True
        faden.SetApartmentState(ApartmentState.STA)
        faden.Start()
        If Not faden.Join(60000) Then Throw New TimeoutException("Offene Dialoge: " & String.Join(", ", Dialoge))
        ' Rethrows the test's exception on the calling thread and keeps its original stack trace.
        If fehler IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(fehler).Throw()
    End Sub

    Private Sub Pruefe(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim aktion As Action(Of Form) = Nothing
            ' A modal form seen for the first time is recorded and takes the next answer. A form
            ' already answered, or one that is not modal, can still run a waiting Sobald action.
            If f.Modal AndAlso gesehen.Add(f) Then
                Dialoge.Add(f.Text)
                aktion = If(antworten.Count > 0, antworten.Dequeue(), Ergebnis(DialogResult.Cancel))
            ElseIf wartend.TryGetValue(f.Name, aktion) Then
                wartend.Remove(f.Name)
            End If
            If aktion IsNot Nothing Then
                Dim d = f
                ' BeginInvoke posts the action, so it runs after this tick handler returns rather
                ' than inside it.
                f.BeginInvoke(New MethodInvoker(Sub() aktion(d)))
            End If
        Next
    End Sub
End Class
