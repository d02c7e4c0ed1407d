Module SignaturTests
    Function Öffne() As signatur
        Start().Button4.PerformClick()
        Return Offen(Of signatur)()
    End Function

    Function Gespeichert() As String
        Return IO.File.ReadAllText("savdaten").Replace(vbCrLf, "|").TrimEnd()
    End Function

    ''' <summary>
    ''' G1, G2: the first start shows the notice and asks for the folder; nick and link are asked
    ''' for through the menu and saved to savdaten.
    ''' </summary>
    Public Sub Erster_Start_und_Menü()
        Dim pfad As String = Environment.CurrentDirectory
        Erwarte(Meldung(), Ordner(pfad))
        Dim s As signatur = Öffne()
        Enthält(Meldungen(0), "Wenn sie das Programm zum ersten Mal aufrufen")
        Gleich("||" & pfad, Gespeichert())
        Erwarte(Meldung("Yes"), Eingabe("Max"))
        s.MenuItem3.PerformClick()
        Erwarte(Meldung("Yes"), Eingabe("http://tt.example/max"))
        s.MenuItem2.PerformClick()
        Gleich("http://tt.example/max|Max|" & pfad, Gespeichert())
        Gleich("Max", s.txt1.Text)
        Erwarte(Meldung(), Meldung())
        s.MenuItem6.PerformClick()
        s.MenuItem7.PerformClick()
        Enthält(Meldungen(3), "Anleitung:")
        Enthält(Meldungen(4), "Entwickelt und Designed")
        s.MenuItem4.PerformClick()
        Gleich(False, s.Visible)
    End Sub

    ''' <summary>
    ''' G3, G4, G5 on a later start: savdaten is read; only digits can be typed; a value over 10
    ''' and a negative one are refused; saving needs a picture, then writes Stat_Max.JPG into the
    ''' folder, and into a new one after "Bild-Pfad eingeben"; the browser goes to the links.
    ''' </summary>
    Public Sub Bild_erstellen_speichern_und_aufrufen()
        IO.File.WriteAllText("savdaten", "http://tt.example/max" & vbCrLf & "Max" & vbCrLf & Environment.CurrentDirectory)
        Dim s As signatur = Öffne()
        Gleich("Max", s.txt1.Text)
        Dim taste As New KeyPressEventArgs("a"c)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(s.txt2, {taste})
        Gleich(True, taste.Handled, "Buchstabe verworfen")
        Erwarte(Meldung(), Meldung(), Meldung())
        s.Button3.PerformClick()
        s.txt2.Text = "11"
        s.Button1.PerformClick()
        s.txt2.Text = "5"
        s.txt5.Text = "-1"
        s.Button1.PerformClick()
        Gleich("Erst müssen sie ein Bild erstellen!|mehr als 10 von 10 tagen aktiv?!? Bitte mal nachprüfen...|Na so schlecht bist du auch nicht... Ein Wert ist negativ!", String.Join("|", Meldungen))
        Gleich(Nothing, s.PictureBox1.Image)
        s.txt5.Text = "1200"
        s.Button1.PerformClick()
        Gleich(300, s.PictureBox1.Image.Width)
        Erwarte(Meldung())
        s.Button3.PerformClick()
        Gleich("Gepeichert!", Meldungen.Last())
        Gleich(True, IO.File.Exists("Stat_Max.JPG"))
        Dim neu As String = IO.Directory.CreateDirectory("Bilder").FullName
        Erwarte(Ordner(neu), Meldung())
        s.Btn1.PerformClick()
        s.Button3.PerformClick()
        Gleich(True, IO.File.Exists("Bilder/Stat_Max.JPG"))
        s.Button2.PerformClick()
        Gleich("http://tt.example/max", s.AxWebBrowser1.Text)
        s.Button4.PerformClick()
        Gleich("http://signatur.example/Stat_Max.JPG", s.AxWebBrowser1.Text)
    End Sub

    ''' <summary>
    ''' G6: "Hochladen" writes ha.bat and huch.txt for Windows' ftp client; starting ha.bat
    ''' fails under Mono.
    ''' </summary>
    Public Sub Hochladen_schreibt_das_ftp_Skript()
        IO.File.WriteAllText("savdaten", "http://tt.example/max" & vbCrLf & "Max" & vbCrLf & Environment.CurrentDirectory)
        Dim s As signatur = Öffne()
        Erwarte(Meldung())
        s.Btn2.PerformClick()
        Gleich("Fehler! datei nicht gefunden! speichern sie bitte das Bild erneut!", Meldungen.Single())
        s.Button1.PerformClick()
        Erwarte(Meldung())
        s.Button3.PerformClick()
        Try
            s.Btn2.PerformClick()
        Catch ex As System.ComponentModel.Win32Exception
        End Try
        Enthält(IO.File.ReadAllText("ha.bat"), "ftp -n -i -s:")
        Enthält(IO.File.ReadAllText("huch.txt"), "put ""Stat_Max.JPG""")
    End Sub
End Module
