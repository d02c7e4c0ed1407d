''' <summary>
''' Runs every public Sub of the modules whose name ends in "Tests" on the UI thread, each in a
''' fresh working folder with the program's data files, and answers the program's dialogs
''' (MsgBox, InputBox, bericht and the tools' own modal windows) from a timer.
''' </summary>
Module Helfer
    Public Meldungen As New List(Of String)
    Public Berichte As New List(Of String)
    Private Schritte As New Queue(Of KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
    Private WithEvents Uhr As New Timer With {.Interval = 50}
    Private Wartezeit As Integer
    Private Unbeantwortet As New List(Of String)

    Sub Main()
        Dim bestanden, fehlgeschlagen As Integer
        Dim basis As String = AppDomain.CurrentDomain.BaseDirectory
        Uhr.Start()
        For Each modul In GetType(Helfer).Assembly.GetTypes().Where(Function(t) t.Name.EndsWith("Tests"))
            For Each test In modul.GetMethods(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static).Where(Function(m) m.ReturnType Is GetType(Void) AndAlso m.GetParameters().Length = 0)
                Dim ordner As String = IO.Path.Combine(IO.Path.GetTempPath(), "calculadora-test-" & Guid.NewGuid().ToString("N"))
                My.Computer.FileSystem.CopyDirectory(IO.Path.Combine(basis, "Icons"), IO.Path.Combine(ordner, "Icons"))
                For Each datei In IO.Directory.GetFiles(basis, "*.car").Concat({IO.Path.Combine(basis, "Stat.JPG")})
                    IO.File.Copy(datei, IO.Path.Combine(ordner, IO.Path.GetFileName(datei)))
                Next
                Environment.CurrentDirectory = ordner
                Meldungen.Clear() : Berichte.Clear() : Schritte.Clear() : Unbeantwortet.Clear()
                eintragsanzahl = 0 : dat = Nothing : dörfer = Nothing : geändert = Nothing : berichtText = Nothing
                Dim fehler As String = Nothing
                Try
                    test.Invoke(Nothing, Nothing)
                    If Schritte.Count > 0 Then fehler = Schritte.Count & " erwartete Dialoge kamen nicht"
                    If Unbeantwortet.Count > 0 Then fehler = "unerwartete Dialoge: " & String.Join(" | ", Unbeantwortet)
                Catch ex As Reflection.TargetInvocationException
                    fehler = ex.InnerException.ToString()
                End Try
                For Each fenster In Application.OpenForms.Cast(Of Form)().ToList()
                    fenster.Dispose()
                Next
                FileClose()
                Environment.CurrentDirectory = basis
                IO.Directory.Delete(ordner, True)
                If fehler Is Nothing Then
                    bestanden += 1
                    Console.WriteLine("ok " & modul.Name & "." & test.Name)
                Else
                    fehlgeschlagen += 1
                    Console.WriteLine("FEHLER " & modul.Name & "." & test.Name & ": " & fehler)
                End If
            Next
        Next
        Console.WriteLine(bestanden & " passed, " & fehlgeschlagen & " failed")
        Environment.Exit(If(fehlgeschlagen = 0, 0, 1))
    End Sub

    ''' <summary>
    ''' The program as a user starts it: the start form, shown.
    ''' </summary>
    Function Start() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function Offen(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    Sub Gleich(ByVal erwartet As Object, ByVal ist As Object, Optional ByVal was As String = "")
        If Not Object.Equals(erwartet, ist) Then Throw New Exception(was & ": erwartet <" & CStr(erwartet) & ">, ist <" & CStr(ist) & ">")
    End Sub

    Sub Enthält(ByVal text As String, ByVal teil As String)
        If text Is Nothing OrElse Not text.Contains(teil) Then Throw New Exception("<" & teil & "> fehlt in <" & text & ">")
    End Sub

    ''' <summary>
    ''' Queues the answers to the dialogs that the next action opens, in the order they open.
    ''' </summary>
    Sub Erwarte(ByVal ParamArray schritt() As KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
        For Each s In schritt
            Schritte.Enqueue(s)
        Next
    End Sub

    Function Bei(Of T As Form)(ByVal tun As Action(Of T)) As KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))
        Return New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) TypeOf f Is T AndAlso f.Modal, Sub(f) tun(DirectCast(f, T)))
    End Function

    ''' <summary>
    ''' A MsgBox: its text goes into Meldungen, then the button with this caption is pressed.
    ''' </summary>
    Function Meldung(Optional ByVal knopf As String = "OK") As KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))
        Return New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(AddressOf IstMeldung, _
            Sub(f)
                Meldungen.Add(MeldungText(f))
                Drücke(f, knopf)
            End Sub)
    End Function

    Function Eingabe(ByVal text As String) As KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))
        Return New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.GetType() Is GetType(Form) AndAlso f.Controls.OfType(Of TextBox)().Any(), _
            Sub(f)
                f.Controls.OfType(Of TextBox)().First().Text = text
                Drücke(f, "OK")
            End Sub)
    End Function

    Function Bericht() As KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))
        Return Bei(Of bericht)(Sub(b)
                                   Berichte.Add(b.TextBox1.Text)
                                   b.Button1.PerformClick()
                               End Sub)
    End Function

    ''' <summary>
    ''' The folder dialog (Mono's FolderBrowserDialog): opens the tree down to the folder, selects
    ''' it and presses OK.
    ''' </summary>
    Function Ordner(ByVal pfad As String) As KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))
        Return New KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form))(Function(f) f.Controls.OfType(Of TreeView)().Any(), _
            Sub(f)
                Dim baum As TreeView = f.Controls.OfType(Of TreeView)().First()
                Dim knoten As TreeNode = baum.Nodes(0)
                Dim wege As New List(Of String) From {"MyComputer://", "/"}
                For Each teil In pfad.Split("/"c).Where(Function(t) t <> "")
                    wege.Add(wege.Last().TrimEnd("/"c) & "/" & teil)
                Next
                For Each weg In wege
                    knoten.Expand()
                    knoten = knoten.Nodes.Cast(Of TreeNode)().First(Function(k) CStr(k.GetType().GetProperty("RealPath").GetValue(k)) = weg)
                Next
                baum.SelectedNode = knoten
                Drücke(f, "OK")
            End Sub)
    End Function

    ''' <summary>
    ''' Replaces Icons/1.gif to Icons/30.gif in the working folder by images n pixels wide, so a
    ''' test can tell which file a label shows.
    ''' </summary>
    Sub UnterscheidbareBilder()
        For n As Integer = 1 To 30
            Using b As New Drawing.Bitmap(n, 1)
                b.Save("Icons/" & n & ".gif", Drawing.Imaging.ImageFormat.Gif)
            End Using
        Next
    End Sub

    Function IstMeldung(ByVal f As Form) As Boolean
        Return f.GetType().Name = "MessageBoxForm"
    End Function

    Function MeldungText(ByVal f As Form) As String
        Return f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    Sub Drücke(ByVal f As Form, ByVal knopf As String)
        f.Controls.OfType(Of Button)().First(Function(b) b.Text = knopf).PerformClick()
    End Sub

    ''' <summary>
    ''' Answers the newest dialog that the next queued answer fits; a modal dialog that no answer
    ''' fits for five seconds is noted and closed, so that a test cannot hang.
    ''' </summary>
    Private Sub Uhr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Uhr.Tick
        Dim formen = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).Reverse().ToList()
        If Schritte.Count > 0 Then
            For Each f In formen
                If Schritte.Peek().Key(f) Then
                    Wartezeit = 0
                    ' Posted rather than run here: Mono fires no timer again while its tick runs,
                    ' so a dialog that the answer opens in turn could not be answered.
                    Dim schritt = Schritte.Dequeue()
                    f.BeginInvoke(New Action(Sub()
                                                 Try
                                                     schritt.Value.Invoke(f)
                                                 Catch ex As Exception
                                                     Unbeantwortet.Add(ex.ToString())
                                                 End Try
                                             End Sub))
                    Exit Sub
                End If
            Next
        End If
        Dim dialog = formen.FirstOrDefault(Function(f) f.Modal)
        If dialog Is Nothing Then
            Wartezeit = 0
        Else
            Wartezeit += 1
            If Wartezeit > 100 Then
                Wartezeit = 0
                Unbeantwortet.Add(If(IstMeldung(dialog), MeldungText(dialog), dialog.Text))
                ' A dialog that the program opens again and again would keep the test from ending.
                If Unbeantwortet.Count > 5 Then
                    Console.WriteLine("abgebrochen: " & String.Join(" | ", Unbeantwortet))
                    Environment.Exit(1)
                End If
                If IstMeldung(dialog) Then dialog.BeginInvoke(New Action(AddressOf dialog.Controls.OfType(Of Button)().First().PerformClick)) Else dialog.BeginInvoke(New Action(AddressOf dialog.Close))
            End If
        End If
    End Sub
End Module
