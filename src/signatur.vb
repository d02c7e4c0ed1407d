' Zuallererst sollte man die VB-Dateien einbinden:
Imports System.Drawing.Imaging

Partial Public Class signatur

    Public Sub New()
        MyBase.New()

        '
        ' Der Aufruf ist für den Windows Form-Designer erforderlich.
        '
        InitializeComponent()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Values above 10 would make a colour component exceed 255 in the brushes below, which
        ' Color.FromArgb rejects with an exception, so this check must stay ahead of them.
        If Val(txt2.Text) > 10 Or Val(txt3.Text) > 10 Or Val(txt4.Text) > 10 Then
            MsgBox("mehr als 10 von 10 tagen aktiv?!? Bitte mal nachprüfen...", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' txt5 and txt6 are only drawn as text and never turned into a colour, so they need no
        ' upper bound, only this non-negative check.
        If Val(txt2.Text) < 0 Or Val(txt3.Text) < 0 Or Val(txt4.Text) < 0 Or Val(txt5.Text) < 0 Or Val(txt6.Text) < 0 Then
            MsgBox("Na so schlecht bist du auch nicht... Ein Wert ist negativ!", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        Dim bild As New Bitmap("Stat.JPG") ' Weist "bild" das Hintergrundbild "Stat.JPG" zu
        Dim gr As Graphics = Graphics.FromImage(bild) ' Bezieht sich mit Graphics auf das Bild (Hintergrund)
        Dim zahl As Double 'Variable, die im Folgenden als Farb-Berechung dient
        Dim anzeigename As String ' Variable zum Namen einfügen

        Dim dunkel, hell, sehrhell As SolidBrush ' Deklaration der drei Farben für die Aktiv-Rechtecke

        ' Red is (10 - days) * 25.5 and blue is days * 25.5: 10 days gives (0, 0, 255), 0 days
        ' gives (255, 0, 0), 4 days gives (153, 0, 102).
        zahl = 10 - Int(txt2.Text) 'legt das Zahl-Delta (Differenz) fest
        Dim zahl_inv As Double '(invers als "umgekehrt" verstehen)
        zahl_inv = 10 - zahl ' zahl_inv ist die Ergänzung bis 10
        'Die Zahlen werden von 0 bis 10 auf 0 bis 255 umgerechnet
        dunkel = New SolidBrush(Color.FromArgb(CInt(zahl * 25.5), 0, CInt(zahl_inv * 25.5)))
        zahl = 10 - Int(txt3.Text) 'neues Delta und neue Inverse (Auch im folgenden Block)
        zahl_inv = 10 - zahl
        hell = New SolidBrush(Color.FromArgb(CInt(zahl * 25.5), 0, CInt(zahl_inv * 25.5)))
        zahl = 10 - Int(txt4.Text)
        zahl_inv = 10 - zahl
        sehrhell = New SolidBrush(Color.FromArgb(CInt(zahl * 25.5), 0, CInt(zahl_inv * 25.5)))
        anzeigename = nick
        anzeigename = txt1.Text
        gr.FillRectangle(dunkel, 105, 25, 12, 12) ' Zeichnet die drei Aktiv-Rechtecke
        gr.FillRectangle(hell, 105, 43, 12, 12)
        gr.FillRectangle(sehrhell, 105, 61, 12, 12)

        Dim namensX As Short ' Position für die Zentrierung des Namens

        ' Assumes 9 pixels per character. A 200-pixel-wide background and a 6-character name
        ' give (200 - 54) / 2 = 73. Names wider than the image give a negative x.
        namensX = (bild.Width - (anzeigename.Length * 9)) / 2 ' Bildbreite minus Namenslänge (9 Pixel pro Zeichen), halbiert
        If txt1.Text = "" Then
            anzeigename = nick
        End If
        gr.DrawString(anzeigename, New Font("Bitstream Vera Sans Mono", 10, FontStyle.Bold), New SolidBrush(Color.Black), namensX, 3) 'Zeichnet den Namen zentriert in die obere Leiste ein
        gr.DrawString(txt2.Text, New Font("Bitstream Vera Sans Mono", 9), New SolidBrush(Color.Black), 120, 24) 'Zeichnet die Werte der Textboxen ein
        gr.DrawString(txt3.Text, New Font("Bitstream Vera Sans Mono", 9), New SolidBrush(Color.Black), 120, 43)
        gr.DrawString(txt4.Text, New Font("Bitstream Vera Sans Mono", 9), New SolidBrush(Color.Black), 120, 60)
        gr.DrawString(txt5.Text, New Font("Bitstream Vera Sans Mono", 9), New SolidBrush(Color.Black), 120, 77)
        gr.DrawString(txt6.Text, New Font("Bitstream Vera Sans Mono", 9), New SolidBrush(Color.Black), 120, 95)
        gr.DrawImage(bild, New PointF(0, 0))
        gr.Dispose()
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose() ' Gibt das vorige Bild und seine Datei frei
        PictureBox1.Image = bild 'und kopiert es in die Picturebox 1
    End Sub

    Private Sub txt2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt2.TextChanged
        ' Setting "0" raises TextChanged again, but the text is no longer empty, so it stops
        ' there. SelectAll lets the next digit replace the 0.
        If txt2.Text = "" Then 'Legt fest, dass "Nichts" Null ist
            txt2.Text = 0
            txt2.SelectAll() 'Und markiert den Wert
        End If
    End Sub

    Private Sub txt3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt3.TextChanged
        If txt3.Text = "" Then
            txt3.Text = 0
            txt3.SelectAll()
        End If
    End Sub

    Private Sub txt4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt4.TextChanged
        If txt4.Text = "" Then
            txt4.Text = 0
            txt4.SelectAll()
        End If
    End Sub

    Private Sub txt5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt5.TextChanged
        If txt5.Text = "" Then
            txt5.Text = 0
            txt5.SelectAll()
        End If
    End Sub

    Private Sub txt6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt6.TextChanged
        If txt6.Text = "" Then
            txt6.Text = 0
            txt6.SelectAll()
        End If
    End Sub

    ''' <summary>
    ''' datei is derived from nick, so nothing can be saved before a nick exists.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If nick = "" Then ' Wenn der name leer ist (also noch nicht einggeben wurde), dann zeige diese Benachrichtigung
            MsgBox("bitte geben sie unter -Datei- einen namen ein!", MsgBoxStyle.OkOnly)
        Else
            If PictureBox1.Image Is Nothing Then ' Wenn PictureBox1 nichts zugewiesen ist - bild wird nicht erstellt -> Hinweis
                MsgBox("Erst müssen sie ein Bild erstellen!", MsgBoxStyle.OkOnly)
            Else
                PictureBox1.Image.Save(wohin & "/" & datei, ImageFormat.Jpeg) ' Sonst speichere es
                MsgBox("Gepeichert!", MsgBoxStyle.OkOnly) 'Und zeige die Ausführung an
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the link left over from the last upload.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TextBox1.Visible = False
        AxWebBrowser1.Navigate(TTL) 'Navigiert zum eingestellten Link
    End Sub

    Dim datei, wohin As String
    Dim upload As New Process
    Dim TTL As String
    ' Empty rather than Nothing: txt1_TextChanged copies nick into txt1, and under Mono a Text
    ' of Nothing on an empty box raises TextChanged again without end.
    Dim nick As String = ""

    ''' <summary>
    ''' The chosen folder is not written to savdaten here, so it lasts only until the program
    ''' closes.
    ''' </summary>
    Private Sub Btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn1.Click
        FBD.ShowDialog()
        wohin = FBD.SelectedPath

    End Sub 'Legt den Pfad fest in den dann exportiert werden soll

    ''' <summary>
    ''' An upload needs the folder, the nick and the file saved by Button3 under the current
    ''' datei.
    ''' </summary>
    Private Sub Btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn2.Click
        If wohin = "" Then ' Wenn das Verzeichnis noch nicht festgelegt wurde, gib diesen Hinweis von dir
            MsgBox("geben sie bitte einen Bilder-Pfad an!", MsgBoxStyle.OkOnly)
        Else
            If nick = "" Then
                MsgBox("geben sie bitte einen Nickname an!", MsgBoxStyle.OkOnly)
            Else
                If Not IO.File.Exists(wohin & "/" & datei) Then 'Wenn die Datei nicht gefunden wird
                    MsgBox("Fehler! datei nicht gefunden! speichern sie bitte das Bild erneut!", MsgBoxStyle.OkOnly)
                Else
                    Label7.Visible = True 'Zeigt Warte-Label an
                    ' The form stays disabled until Timer2_Tick sees the process end, so no
                    ' second upload can start over the same script files.
                    Enabled = False 'Sperrt das Formular
                    Dim wo As String = wohin & "/ha.bat"
                    ' FreeFile hands out a file number not used by another open file.
                    Dim input As Short = FreeFile() 'Legt nicht belegte Datei fest
                    FileOpen(input, wo, OpenMode.Output)
                    ' ftp -n skips the automatic login, -i turns off per-file prompts and -s:
                    ' reads the commands from huch.txt. The path is quoted so folders with
                    ' spaces work.
                    Print(input, "ftp -n -i -s:""" & wohin & "\huch.txt" & """") 'Schreibt den ftp-Aufruf in die Batch-Datei
                    FileClose(input)
                    input = FreeFile()
                    wo = wohin & "/huch.txt"
                    FileOpen(input, wo, OpenMode.Output)
                    ' Because ftp runs with -n, the script logs in with its own user line. lcd
                    ' switches into wohin so that put can name the file without a path.
                    Print(input, "open signatur.example" & vbCrLf & "user sigupload PASSWORD" & vbCrLf & "lcd """ & wohin & """" & vbCrLf & "put """ & datei & """" & vbCrLf & "close" & vbCrLf & "quit") ' Schreibt das Ftp-Skript
                    FileClose(input)
                    ' The batch file is started instead of ftp itself so that the script path
                    ' written into it is used. Its window is hidden.
                    upload.StartInfo.FileName = wohin & "/ha.bat"
                    upload.StartInfo.WindowStyle = ProcessWindowStyle.Hidden 'Fenster wird versteckt
                    upload.Start() 'Startet den Upload
                    ' Polling HasExited keeps the UI thread free while the upload runs.
                    Timer2.Start() 'Prüft, wann der Upload beendet ist
                End If
            End If
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        AxWebBrowser1.Navigate("http://signatur.example/" & datei) ' Zeigt das hochgeladene Bild an
    End Sub

    ''' <summary>
    ''' Only backspace, Enter and digits pass, so minus signs and decimal points cannot be
    ''' typed.
    ''' </summary>
    Private Sub txt2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt2.KeyPress
        Select Case e.KeyChar
            Case vbBack, vbCr, "0" To "9"
            Case Else
                e.Handled = True 'Lässt nur die Zahleneingaben zu
        End Select
    End Sub

    Private Sub txt3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt3.KeyPress
        Select Case e.KeyChar
            Case vbBack, vbCr, "0" To "9"
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txt4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt4.KeyPress
        Select Case e.KeyChar
            Case vbBack, vbCr, "0" To "9"
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txt5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt5.KeyPress
        Select Case e.KeyChar
            Case vbBack, vbCr, "0" To "9"
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txt6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt6.KeyPress
        Select Case e.KeyChar
            Case vbBack, vbCr, "0" To "9"
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Writes TTL, nick and wohin as three lines. signatur_Load reads them back with LineInput
    ''' in exactly this order, so both places must change together.
    ''' </summary>
    Sub einstellungenSpeichern()
        Dim input As Short = FreeFile()
        FileOpen(input, "savdaten", OpenMode.Output) 'Hier wird gespeichert
        Print(input, TTL & vbCrLf & nick & vbCrLf & wohin) 'Schreibt Link, Name und Pfad in die Datei
        FileClose(input)

        ' Must match the name built in signatur_Load. Button3 saves, Btn2 uploads and the
        ' browser opens this same name.
        datei = "Stat_" & nick & ".JPG" ' Dateinamen aus dem Namen erzeugen
        txt1.Text = nick
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Dim ob_LinkÄ As MsgBoxResult
        ob_LinkÄ = MsgBox("Wollen sie den Link wirklich ändern?", MsgBoxStyle.YesNo)
        If ob_LinkÄ = MsgBoxResult.Yes Then
            TTL = InputBox("kopieren sie den neuen Link aus ihrem Travian-Profil!", "")
        End If
        If TTL = "" Then
        Else
            einstellungenSpeichern()
            Exit Sub
        End If
        ' InputBox returns an empty string on cancel, so the user is asked again until TTL is
        ' not empty. Each pass can ask twice.
        Do
            TTL = InputBox("kopieren sie den neuen Link aus ihrem Travian-Profil bitte erneut!", "")
            If TTL = "" Then
            Else
                Exit Do
            End If
            TTL = InputBox("kopieren sie den neuen Link aus ihrem Travian-Profil bitte erneut!", "")
        Loop Until TTL <> ""
        einstellungenSpeichern()
    End Sub

    Sub pfadAbfragen()

        FBD.ShowDialog()
        wohin = FBD.SelectedPath
        If wohin = "" Then
        Else
            einstellungenSpeichern()
            Exit Sub
        End If
        ' pfadAbfragen returns only once wohin is set, because einstellungenSpeichern persists it.
        Do
            FBD.ShowDialog()  'Fragt solange, bis "wohin" eine Angabe erhält
            wohin = FBD.SelectedPath
            If wohin = "" Then
            Else
                Exit Do
            End If
            FBD.ShowDialog()
            wohin = FBD.SelectedPath
        Loop Until wohin <> ""
        einstellungenSpeichern()
    End Sub

    Private Sub signatur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing savdaten marks the first start.
        If Not IO.File.Exists("savdaten") Then
            MsgBox("Wenn sie das Programm zum ersten Mal aufrufen, sollten sie zuerst ihren nickname und ihren Traviantool-Link oder eine andere seite, von der sie die Informationen erfahren eingeben." & vbCrLf & _
            "Um ihren Nick zu ändern, wählen sie unter -Datei- den Eintrag -Nick eingeben-. Es erscheint ein Dialog in dem Sie einen neuen Nick eingeben sollen, sofern Sie einer vorherige Abfrage zustimmen." & vbCrLf & _
            "Um ihren Traviantool-Link zu ändern, sollten sie unter -Datei- den Eintrag -Traviantoollink eingeben- wählen. fügen sie hier den Link aus ihrem Spielerprofil in den Dialog ein, da dieser ihren TT-Code beinhaltet und Sie ihn somit nicht selbst eingeben müssen." & vbCrLf & vbCrLf & _
            "Wählen sie im Anschluss einen Dateipfad für das Bild aus. dies ist unbedingt erforderlich!")
            ' On first start TTL and nick are still unset, so savdaten gets two empty lines
            ' before the folder. Saving and uploading are then refused until a nick is
            ' entered.
            pfadAbfragen()
        Else
            Dim input As Short = FreeFile()
            FileOpen(input, "savdaten", OpenMode.Input) 'Hier wird ausgelesen
            ' The order must match what einstellungenSpeichern writes.
            TTL = LineInput(input)
            nick = LineInput(input)
            wohin = LineInput(input)
            FileClose(input)
            txt1.Text = nick
            datei = "Stat_" & nick & ".JPG" 'Dateinamen generieren
        End If
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim ob_NameÄ As MsgBoxResult
        ob_NameÄ = MsgBox("Wollen sie den Nick wirklich ändern?", MsgBoxStyle.YesNo)   'Zeig eine Frage an und weise sie zu
        If ob_NameÄ = MsgBoxResult.Yes Then
            nick = InputBox("geben sie ihren Nick ein!", "")
        End If
        If nick = "" Then
        Else
            einstellungenSpeichern()
            Exit Sub
        End If
        ' As with the link, nick is never left empty, and saving it through einstellungenSpeichern
        ' also renames datei.
        Do
            nick = InputBox("geben sie ihren Nick bitte erneut ein!", "")
            If nick = "" Then
            Else
                Exit Do
            End If
            nick = InputBox("geben sie ihren Nick bitte erneut ein!", "")
        Loop Until nick <> ""
        einstellungenSpeichern()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Close() ' Schließt das Formular
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' ha.bat and huch.txt are deleted only here, after the process has exited, because ftp
        ' reads huch.txt while it runs.
        If upload.HasExited Then 'Wenn der Upload beendet ist
            Enabled = True
            AxWebBrowser1.Navigate("http://signatur.example/" & datei) 'Zeigt das hochgeladene Bild an
            Kill(wohin & "/ha.bat") 'Löscht die batch-datei
            Kill(wohin & "/huch.txt") ' Löscht die Huch.txt
            Label7.Visible = False   'Macht Warte-Label unsichtbar
            TextBox1.Visible = True   ' Aktiviert anzeige der Textbox
            TextBox1.Text = "http://signatur.example/" & datei 'Schreibt den Link in die Textbox
            BringToFront()
            Timer2.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Keeps txt1 equal to nick whatever is typed, so the drawn name is always the saved nick.
    ''' </summary>
    Private Sub txt1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt1.TextChanged
        txt1.Text = nick
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        MsgBox("Anleitung:" & vbNewLine & _
        "Wählen Sie unter -Datei- ihren Namen und den Traviantoollink aus ihrem Travian-Profil." & vbNewLine & _
        "Gehen Sie nun mihilfe des Buttons -Traviantool aufrufen- zu der vorher eingestellten Website und navigieren sie sich zu ihren Statistiken." & vbNewLine & _
        "übertragen sie nun die ihnen angezeigten Daten in die Textboxen und klicken sie auf -Bild erstellen- und anschließend auf -Bild Speichern-." & vbNewLine & _
        "sollten sie an einem anderen Ort als bei ihrer ersten Programminbetriebnahme eingestellt speichern wollen, müssen sie vor dem Speichern den Button -Bild-Pfad eingeben- betätigen und das verzeichnis auswählen." & vbNewLine & _
        "klicken sie nun auf -hochladen-. im hintergrund wird sich eine Eingabeausfforderung öffnen, in der eine Verbindung zum Server aufgebaut wird und das Bild hochgeladen wird." & vbNewLine & _
        "Sollte der -Bitte warten- Hinweis nciht innerhalb 2 min verschwinden, sollte der Taskmanager mithilfe der tasten CTRL oder STRG zusammen mit ALT und ENTF geöffnet werden. die tasten müssen gleichzeitig gedrückt gehalten werden." & vbNewLine & _
        "schließen sie nun den Prozess ftp.exe und cmd.exe in dieser reihenfolge um keine Fehlermeldung zu erhalten." & vbNewLine & vbNewLine & _
        "Der Link, mit dem sie das Bild u.A. in eine SIgnatur verlinken können, wird in einer Textbox im programminternen internetexplorer agezeigt, sofern alles geklappt hat.")
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        MsgBox("Entwickelt und Designed von Max Mustermann." & vbNewLine & _
        "Lizenz: vollversion 1.0, gewerbliche Nutzung und unentgeldliche Weitergabe erlaubt, Updates nur gegen Rückfrage beim Hersteller." & vbNewLine & _
        "Bei Fehlern oder Schäden kontaktieren sie bitte kontakt@signatur.example" & vbNewLine & _
        "Ich hafte für keine Schäden, die mein Programm bei ihnen evtl durch datenüberschreibung o.ä. auslösen könnte.")
    End Sub

    Private Sub signatur_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Module1.startfenster.show()
    End Sub
End Class
