Imports System.IO

''' <summary>
''' Form that loads the encoded troop list from TRP.car into the jagged array dat, shows only the
''' entries whose first field matches an entered password, and can synchronise the list with an
''' online copy. The user's own entry, whose name is read from the file "han", takes priority over
''' the downloaded one.
''' </summary>
Public Class Truppentool
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Wird vom Windows Form-Designer benötigt.
        InitializeComponent()

        'Hinzufügen von Initialisierungen nach dem Aufruf von InitializeComponent()

    End Sub

    ''' <summary>
    ''' Raw text of TRP.car and its records after splitting on line feeds; teil(a) is the record
    ''' that becomes dat(a).
    ''' </summary>
    Dim alles As String
    ''' <summary>
    ''' Same as alles and teil, but for the downloaded copy TRP2.car, used only during
    ''' synchronisation.
    ''' </summary>
    Dim alles2 As String
    Dim teil() As String
    Dim teil2() As String
    ''' <summary>
    ''' Decoded downloaded records, one row of 16 fields per record, laid out like dat.
    ''' </summary>
    Dim dat2()() As String
    ''' <summary>
    ''' Number of usable rows in dat2; it changes while the user's own entry is merged in.
    ''' </summary>
    Dim eintragsanzahl2 As Int16
    ''' <summary>
    ''' Shows every entry whose field 0 equals the entered password. Each match adds a row to the
    ''' four list boxes: name, troop line, field 2 and field 14. As long as the tribe is one of the
    ''' three handled, the rows share the same index, which the selection handlers rely on.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Laden Button
        If File.Exists("TRP.car") = False Then
            MsgBox("Datenbank nciht vorhanden!")
            Exit Sub
        End If
        ' eintragsanzahl is set by Truppentool_Load; it is zero when TRP.car was empty, and then
        ' dat holds nothing to search.
        If eintragsanzahl = 0 Then
            MsgBox("keine Datenbank vorhanden!")
            Exit Sub
        End If
        Dim passwort As String = InputBox("Geben Sie ihr Allianz-Passwort ein!")
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        ListBox4.Items.Clear()
        Dim a As Int16
        For a = 0 To eintragsanzahl - 1
            If passwort = dat(a)(0) Then
                ListBox1.Items.Add(dat(a)(1) & "    ")
            End If
            ' Fields 4 to 13 hold the ten unit counts. Their order is the same for every tribe;
            ' only the unit names differ, so the tribe text in field 3 chooses the labels.
            If passwort = dat(a)(0) And dat(a)(3) = "Gallier" Then
                ListBox2.Items.Add(dat(a)(4) & " Phalanx, " & dat(a)(5) & " Schwertkämpfer, " & dat(a)(6) & " Späher, " & dat(a)(7) & " Teutates Blitze, " & dat(a)(8) & " Druidenreiter, " & dat(a)(9) & " Haeduaner, " & dat(a)(10) & " Rammen, " & dat(a)(11) & " Katapulte, " & dat(a)(12) & " Stammies, " & dat(a)(13) & " Siedler     ")
            End If
            If passwort = dat(a)(0) And dat(a)(3) = "Römer" Then
                ListBox2.Items.Add(dat(a)(4) & " Legionäre, " & dat(a)(5) & " Prätorianer, " & dat(a)(6) & " Imperianer, " & dat(a)(7) & " Equites Legatie, " & dat(a)(8) & " Equites Imperatoris, " & dat(a)(9) & " Equites Caesaris, " & dat(a)(10) & " Rammen, " & dat(a)(11) & " Katapulte, " & dat(a)(12) & " Stammies, " & dat(a)(13) & " Siedler     ")
            End If
            If passwort = dat(a)(0) And dat(a)(3) = "Germane" Then
                ListBox2.Items.Add(dat(a)(4) & " Keulenschwinger, " & dat(a)(5) & " Speerkämpfer, " & dat(a)(6) & " Axtkämpfer, " & dat(a)(7) & " Kundschafter, " & dat(a)(8) & " Paladine, " & dat(a)(9) & " Teutonen Reiter, " & dat(a)(10) & " Rammen, " & dat(a)(11) & " Katapulte, " & dat(a)(12) & " Stammies, " & dat(a)(13) & " Siedler     ")
            End If
            If passwort = dat(a)(0) Then
                ListBox3.Items.Add(dat(a)(2) & "     ")
            End If
            If passwort = dat(a)(0) Then
                ListBox4.Items.Add(dat(a)(14))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows startfenster again whenever this window closes.
    ''' </summary>
    Private Sub Truppentool_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        startfenster.show()
    End Sub

    ''' <summary>
    ''' Keeps the same row selected in all four lists. Setting a SelectedIndex to the value it
    ''' already has raises no further change event, so the handlers calling each other stop after
    ''' one round.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ListBox2.SelectedIndex = ListBox1.SelectedIndex
        ListBox3.SelectedIndex = ListBox1.SelectedIndex
        ListBox4.SelectedIndex = ListBox1.SelectedIndex
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ListBox1.SelectedIndex = ListBox2.SelectedIndex
        ListBox3.SelectedIndex = ListBox2.SelectedIndex
        ListBox4.SelectedIndex = ListBox2.SelectedIndex
    End Sub

    Private Sub ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox3.SelectedIndexChanged
        ListBox2.SelectedIndex = ListBox3.SelectedIndex
        ListBox1.SelectedIndex = ListBox3.SelectedIndex
        ListBox4.SelectedIndex = ListBox3.SelectedIndex
    End Sub

    Private Sub ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox4.SelectedIndexChanged
        ListBox2.SelectedIndex = ListBox4.SelectedIndex
        ListBox3.SelectedIndex = ListBox4.SelectedIndex
        ListBox1.SelectedIndex = ListBox4.SelectedIndex
    End Sub

    ''' <summary>
    ''' Opens truppedit modally; this form does not reload dat afterwards.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'editieren Button
        Dim fenster As New truppedit
        fenster.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads TRP.car whole, splits it into records on line feeds and each record into fields on
    ''' "|". It then decodes every field into dat and reads the name of the user's own entry from
    ''' the first line of "han" into geändert.
    ''' </summary>
    Private Sub Truppentool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'laden wenn Form aufgerufen wird
        If File.Exists("TRP.car") = True Then
            Dim datei As String
            Dim nr As Int16
            nr = FreeFile()
            datei = "TRP.car"
            FileOpen(nr, datei, OpenMode.Input)
            alles = InputString(nr, LOF(nr))
            teil = Split(alles, vbLf)
            FileClose(nr)

            eintragsanzahl = teil.Length
            ' An empty file splits into a single empty string. Dropping that record brings the
            ' count to zero, and loading stops.
            If teil(0) = "" Then
                eintragsanzahl = eintragsanzahl - 1
            End If
            If eintragsanzahl = 0 Then
                Exit Sub
            End If
            Dim a, b, c As Int16
            For a = 0 To eintragsanzahl - 1
                ReDim Preserve dat(a)
                ' Split then replaces the whole row, so the row's length comes from the number of
                ' "|"-separated fields in the record.
                ReDim Preserve dat(a)(15)
                dat(a) = Split(teil(a), "|")
                ' Field b was written in base 17 - b, so field 4 uses base 13 and field 13 uses
                ' base 4. These are the same bases verschlüssler is given when saving.
                For b = 4 To 13
                    If a <> teil.Length Then dat(a)(b) = entschlüssler(17 - b, dat(a)(b))
                Next
                ' Fields 0 to 3, 14 and 15 are text encoded by verschlüssler2.
                For c = 0 To 3
                    If a <> teil.Length Then dat(a)(c) = entschlüssler2(dat(a)(c))
                Next
                If a <> teil.Length Then dat(a)(14) = entschlüssler2(dat(a)(14))
                If a <> teil.Length Then dat(a)(15) = entschlüssler2(dat(a)(15))
            Next

            If File.Exists("han") = True Then
                nr = FreeFile()
                datei = "han"
                FileOpen(nr, datei, OpenMode.Input)
                geändert = LineInput(nr)
                FileClose(nr)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a number string in the given base back into decimal. It works from the last character
    ''' to the first and weights each digit by basis raised to its distance from the end. Example
    ''' with basis 13 and "1A": 'A' is 65 - 55 = 10 at weight 1, and '1' is 1 at weight 13, giving
    ''' 23. The sum builds up in a String variable through late-bound addition.
    ''' </summary>
    Public Function entschlüssler(ByVal basis As Int16, ByVal zahl As String)
        Dim zeichen(26) As Char, a As Int16, text As String, ergebnis, buchstabe As String
        Dim stelle As Long
        For a = 0 To 25
            zeichen(a) = Chr(Asc("A") + a)
        Next
        text = zahl
        For stelle = Len(text) - 1 To 0 Step -1
            buchstabe = text.Substring(stelle, 1)
            ' Trimming the letters A–Z off a single character leaves an empty string only when it
            ' is a letter. Digits take the Int branch, and letters take the value Asc - 55, so A
            ' becomes 10.
            If buchstabe.Trim(zeichen) <> "" Then
                ergebnis = ergebnis + Int(buchstabe) * (basis ^ (Len(text) - 1 - stelle))
            Else
                buchstabe = (Asc(buchstabe) - 55)
                ergebnis = ergebnis + Int(buchstabe) * (basis ^ (Len(text) - 1 - stelle))
            End If
        Next
        Return ergebnis
    End Function

    ''' <summary>
    ''' Undoes verschlüssler2. It drops the two trailing random characters, then lowers character i
    ''' by 2*i + 2. Example: "CF" plus two extra characters gives 'C' - 2 = 'A' and 'F' - 4 = 'B',
    ''' so "AB".
    ''' </summary>
    Function entschlüssler2(ByVal text As String) 'Dekodierung
        Dim i As Int16, temp As String = ""
        Try
            text = text.Substring(0, text.Length - 2)
            For i = 0 To text.Length - 1
                ' Chr(15) stands for a character that had encoded to "|". 124 - 2*i - 2 is the
                ' original character that produced "|" at position i.
                If text.Substring(i, 1) = Chr(15) Then
                    temp = temp & Chr(124 - 2 * i - 2)
                Else
                    temp = temp & Chr(Asc(text.Substring(i, 1)) - 2 * i - 2)
                End If
            Next
            Return temp
        Catch ex As Exception
            MsgBox(text & ex.ToString)
        End Try
    End Function

    ''' <summary>
    ''' Downloads the online list, merges in the user's own entry, writes the result as the new
    ''' TRP.car, uploads it through a generated FTP script and reloads dat from the file.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'aktualisieren button
        Dim antw As MsgBoxResult
        antw = MsgBox("Wollen sie ihre Datenbank nun mit der Onlinedatenbank synchronisieren? (Internetverbindung erforderlich)", MsgBoxStyle.YesNo)
        If antw = MsgBoxResult.Yes Then
            Dim datei As String
            Dim nr As Int16
            WebClient1.DownloadFile("http://trp-sync.example/TRP.car", "TRP2.car")
            ' With no local file there is nothing to merge, so the download becomes TRP.car and
            ' the normal load routine is run again.
            If File.Exists("TRP.car") = False Then
                FileCopy("TRP2.car", "TRP.car")
                Kill("TRP2.car")
                Call Truppentool_Load(sender, e)
                MsgBox("Liste wurde heruntergeladen.")
                Exit Sub
            End If

            nr = FreeFile()
            datei = "TRP2.car"
            FileOpen(nr, datei, OpenMode.Input)
            alles2 = InputString(nr, LOF(nr))
            teil2 = Split(alles2, vbLf)
            FileClose(nr)

            eintragsanzahl2 = teil2.Length
            If teil2(0) = "" Then
                eintragsanzahl2 = eintragsanzahl2 - 1
            End If
            If eintragsanzahl2 = 0 Then
                Exit Sub
            End If
            Dim a, b, c As Int16
            For a = 0 To eintragsanzahl2 - 1
                ReDim Preserve dat2(a)
                ReDim Preserve dat2(a)(15)
                dat2(a) = Split(teil2(a), "|")
                For b = 4 To 13
                    If a <> teil2.Length Then dat2(a)(b) = entschlüssler(17 - b, dat2(a)(b))
                Next
                For c = 0 To 3
                    If a <> teil2.Length Then dat2(a)(c) = entschlüssler2(dat2(a)(c))
                Next
                If a <> teil2.Length Then dat2(a)(14) = entschlüssler2(dat2(a)(14))
                If a <> teil2.Length Then dat2(a)(15) = entschlüssler2(dat2(a)(15))
            Next

            ' eigener is the 1-based index of the own entry in the local dat, with 0 meaning not
            ' found. Every online row carrying that name is replaced by the local version. If the
            ' local list lacks it, the row is overwritten by the last row and the count shrinks.
            If geändert <> "" Then
                Dim i As Int16
                Dim eigener As Int16 = 0
                Dim gefunden As Int16 = 0
                For i = 0 To eintragsanzahl - 1
                    If dat(i)(1) = geändert Then
                        eigener = i + 1
                    End If
                Next
                For i = 0 To eintragsanzahl2 - 1
                    ReDim Preserve dat2(i)(15)
                    If dat2(i)(1) = geändert Then
                        If eigener = 0 Then
                            dat2(i) = dat2(eintragsanzahl2 - 1)
                            Erase dat2(eintragsanzahl2 - 1)
                            eintragsanzahl2 = eintragsanzahl2 - 1
                        Else
                            dat2(i) = dat(eigener - 1)
                        End If
                        gefunden = gefunden + 1
                    End If
                Next
                ' The online list did not contain the own entry while the local one did, so the
                ' array grows and the local row is appended at index eintragsanzahl2.
                If gefunden = 0 And eigener <> 0 Then
                    ReDim Preserve dat2(eintragsanzahl2 + 1)
                    ReDim Preserve dat2(eintragsanzahl2 + 1)(15)
                    dat2(eintragsanzahl2) = dat(eigener - 1)
                    eintragsanzahl2 = eintragsanzahl2 + 1
                End If
            End If

            Dim inhalt As String = "", batpfad As String
            nr = FreeFile()
            datei = "TRP.car"
            ' Re-encodes each row in the same field order and bases that the loaders decode.
            ' Fields are joined with "|" and records end with a line feed.
            For a = 0 To eintragsanzahl2 - 1
                inhalt = inhalt & verschlüssler2(dat2(a)(0))
                inhalt = inhalt & "|" & verschlüssler2(dat2(a)(1)) & "|"
                inhalt = inhalt & verschlüssler2(dat2(a)(2)) & "|"
                inhalt = inhalt & verschlüssler2(dat2(a)(3)) & "|"
                inhalt = inhalt & verschlüssler(13, dat2(a)(4))
                inhalt = inhalt & "|" & verschlüssler(12, dat2(a)(5))
                inhalt = inhalt & "|" & verschlüssler(11, dat2(a)(6))
                inhalt = inhalt & "|" & verschlüssler(10, dat2(a)(7))
                inhalt = inhalt & "|" & verschlüssler(9, dat2(a)(8))
                inhalt = inhalt & "|" & verschlüssler(8, dat2(a)(9))
                inhalt = inhalt & "|" & verschlüssler(7, dat2(a)(10))
                inhalt = inhalt & "|" & verschlüssler(6, dat2(a)(11))
                inhalt = inhalt & "|" & verschlüssler(5, dat2(a)(12))
                inhalt = inhalt & "|" & verschlüssler(4, dat2(a)(13))
                inhalt = inhalt & "|" & verschlüssler2(dat2(a)(14))
                inhalt = inhalt & "|" & verschlüssler2(dat2(a)(15)) & vbLf
            Next
            ' Removes the last line feed so a later split does not produce an extra empty record.
            inhalt = inhalt.TrimEnd(vbLf)
            FileOpen(nr, datei, OpenMode.Output)
            Print(nr, inhalt)
            FileClose(nr)

            ' A batch file runs ftp with a script file. The script connects, sets the local
            ' directory to the working directory and uploads TRP.car. Both files are deleted after
            ' the hidden process has exited.
            batpfad = Environment.CurrentDirectory & "\"
            nr = FreeFile()
            datei = batpfad & "h.bat"
            Dim batdatei As New Process
            FileOpen(nr, datei, OpenMode.Output)
            Print(nr, "ftp -n -i -s:""" & batpfad & "huch.txt""")
            FileClose(nr)
            nr = FreeFile()
            datei = batpfad & "huch.txt"
            FileOpen(nr, datei, OpenMode.Output)
            Print(nr, "open trp-sync.example" & vbCrLf & "user trpuser PASSWORD_PLACEHOLDER" & vbCrLf & "lcd """ & batpfad & """" & vbCrLf & "put TRP.car" & vbCrLf & "close" & vbCrLf & "quit")
            FileClose(nr)
            batdatei.StartInfo.FileName = batpfad & "h.bat"
            batdatei.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            batdatei.Start()
            batdatei.WaitForExit()
            Kill("h.bat")
            Kill("huch.txt")

            MsgBox("fertig^^")

            ' Same reload as Truppentool_Load, so dat and eintragsanzahl match the file that was
            ' just written and uploaded.
            If File.Exists("TRP.car") = True Then
                nr = FreeFile()
                datei = "TRP.car"
                FileOpen(nr, datei, OpenMode.Input)
                alles = InputString(nr, LOF(nr))
                teil = Split(alles, vbLf)
                FileClose(nr)

                eintragsanzahl = teil.Length
                If teil(0) = "" Then
                    eintragsanzahl = eintragsanzahl - 1
                End If
                If eintragsanzahl = 0 Then
                    Exit Sub
                End If
                Dim a2, b2, c2 As Int16
                For a2 = 0 To eintragsanzahl - 1
                    ReDim Preserve dat(a2)
                    ReDim Preserve dat(a2)(15)
                    dat(a2) = Split(teil(a2), "|")
                    For b2 = 4 To 13
                        If a2 <> teil.Length Then dat(a2)(b2) = entschlüssler(17 - b2, dat(a2)(b2))
                    Next
                    For c2 = 0 To 3
                        If a2 <> teil.Length Then dat(a2)(c2) = entschlüssler2(dat(a2)(c2))
                    Next
                    If a2 <> teil.Length Then dat(a2)(14) = entschlüssler2(dat(a2)(14))
                    If a2 <> teil.Length Then dat(a2)(15) = entschlüssler2(dat(a2)(15))
                Next

                If File.Exists("han") = True Then
                    nr = FreeFile()
                    datei = "han"
                    FileOpen(nr, datei, OpenMode.Input)
                    geändert = LineInput(nr)
                    FileClose(nr)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Raises character i by 2*i + 2 and appends two random characters in code range 125–220. The
    ''' loop over Now.Second keeps only its last pair, so exactly two are always added.
    ''' entschlüssler2 removes these again.
    ''' </summary>
    Public Function verschlüssler2(ByVal was As String)
        Dim i As Int16, temp, anhang As String
        For i = 0 To Len(was) - 1
            Dim temp2 As String
            temp2 = Chr(Asc(was.Substring(i, 1)) + 2 * i + 2)
            ' "|" separates fields in TRP.car, so an encoded "|" is stored as Chr(15) instead.
            If temp2 = "|" Then
                temp2 = Chr(15)
            End If
            temp = temp & temp2
        Next
        For i = 0 To Now.Second
            anhang = Chr(Int(Rnd() * 96 + 125)) & Chr(Int(Rnd() * 96 + 125))
        Next
        Return temp & anhang
    End Function

    ''' <summary>
    ''' Writes a decimal number in the given base by repeatedly taking a Mod basis and dividing.
    ''' Digits of 10 and above become letters. Example: 23 in base 13 gives remainder 10 ('A'), then
    ''' 1, so "1A". An empty string or 0 gives "0".
    ''' </summary>
    Public Function verschlüssler(ByVal basis As Int16, ByVal zahl As String)
        Dim a As Integer, ergebnis As String
        If zahl = "" Then zahl = 0
        a = Int(zahl)
        Do While a <> 0
            Dim y As Int16 = (a Mod basis)
            If y < 10 Then ergebnis = y & ergebnis
            If y >= 10 Then ergebnis = Chr(y + 55) & ergebnis
            a = a \ basis
        Loop
        If ergebnis = "" Then ergebnis = 0
        If ergebnis = Nothing Then ergebnis = 0
        Return ergebnis
    End Function

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
