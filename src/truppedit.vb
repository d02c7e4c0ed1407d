''' <summary>
''' Edits a shared table of player records (dat, counted by eintragsanzahl) through the form's text
''' boxes. Looking up an entry by name and personal password fills the form, and the buttons
''' overwrite, append or remove an entry. After each change the whole table is encoded again and
''' rewritten to TRP.car, one record per line, with 16 fields separated by "|". Text fields go
''' through verschlüssler2, and fields 4 to 13 go through verschlüssler with bases 13 down to 4.
''' Field 1 holds the name and field 15 the personal password, and every lookup compares against
''' these two fields.
''' </summary>
Public Class truppedit

    ''' <summary>
    ''' Holds Label1 to Label13 at indexes 0 to 12 once the form has loaded; it has no declared
    ''' type, so .image is resolved at run time.
    ''' </summary>
    Dim labels(12)
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim i As Short
        ' Only labels 3 to 12 get icons, ten per set. Index 0 loads Icons/1 to 10; index 1 adds 8,
        ' so label 3 gets Icons/11.gif; index 2 adds 18, so label 3 gets Icons/21.gif. Any other
        ' index leaves the images as they are. The arithmetic binds before &, so the number is
        ' computed first.
        For i = 3 To 12
            If ComboBox1.SelectedIndex = 0 Then
                labels(i).image = Image.FromFile("Icons/" & i - 2 & ".gif")
            End If
            If ComboBox1.SelectedIndex = 1 Then
                labels(i).image = Image.FromFile("Icons/" & i + 8 & ".gif")
            End If
            If ComboBox1.SelectedIndex = 2 Then
                labels(i).image = Image.FromFile("Icons/" & i + 18 & ".gif")
            End If
        Next
    End Sub

    Private Sub truppedit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The array entries stay Nothing until this runs, so icon changes depend on the form
        ' having loaded.
        labels(0) = Label1
        labels(1) = Label2
        labels(2) = Label3
        labels(3) = Label4
        labels(4) = Label5
        labels(5) = Label6
        labels(6) = Label7
        labels(7) = Label8
        labels(8) = Label9
        labels(9) = Label10
        labels(10) = Label11
        labels(11) = Label12
        labels(12) = Label13

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'speichern, bzw. abändern 
        Dim i, andere As Short
        ' Overwriting needs an existing table; with no entries nothing is checked or written.
        If eintragsanzahl = 0 Then MsgBox("keine Datenbank vorhanden!") : Exit Sub
        For i = 0 To eintragsanzahl - 1
            ' The required-field checks sit inside the loop, so they run on each pass but can only
            ' stop on the first.
            If TextBox1.Text = "" Then MsgBox("Sie haben keinen Namen angegeben!") : Exit Sub
            If TextBox14.Text = "" Then MsgBox("Sie haben kein pers. Passwort angegeben!") : Exit Sub
            If TextBox3.Text = "" Then MsgBox("Sie haben kein Ally-Passwort angegeben!") : Exit Sub

            ' Matches on the name in field 1; the name itself is never changed here, only the
            ' other fields.
            If dat(i)(1) = TextBox1.Text Then 'ist schon gespeichert. Dessen Daten werden überschrieben
                Dim überschreiben = MsgBox("Wollen Sie die alten Daten dieses Spielers Überschreiben?", MsgBoxStyle.YesNo)
                If überschreiben = MsgBoxResult.Yes Then
                    Dim ppw As String = InputBox("Geben Sie das pers. Passwort an, welches vor den Änderungen wirksam war!")
                    ' The typed password must equal the stored one in field 15, not the new one in
                    ' TextBox14, so changing the password needs the old one.
                    If ppw = dat(i)(15) Then

                        dat(i)(0) = TextBox3.Text
                        dat(i)(2) = TextBox2.Text
                        dat(i)(3) = ComboBox1.SelectedItem
                        ' Val takes the leading number of the text, so "12abc" gives 12 and an
                        ' empty box gives 0.
                        dat(i)(4) = Val(TextBox4.Text)
                        dat(i)(5) = Val(TextBox5.Text)
                        dat(i)(6) = Val(TextBox6.Text)
                        dat(i)(7) = Val(TextBox7.Text)
                        dat(i)(8) = Val(TextBox8.Text)
                        dat(i)(9) = Val(TextBox9.Text)
                        dat(i)(10) = Val(TextBox10.Text)
                        dat(i)(11) = Val(TextBox11.Text)
                        dat(i)(12) = Val(TextBox12.Text)
                        dat(i)(13) = Val(TextBox13.Text)
                        ' The timestamp is the date, a space, the hour, a colon and the minute;
                        ' minutes are not padded, so 9:05 is stored as 9:5.
                        dat(i)(14) = Now.Date & " " & Now.Hour & ":" & Now.Minute

                        dat(i)(15) = TextBox14.Text
                        ' The remembered name is also written to the file han below.
                        geändert = dat(i)(1)

                        ' FreeFile hands out the next unused file number; it is fetched again for
                        ' han after the first file is closed.
                        Dim nr As Short = FreeFile()
                        Dim datei = "TRP.car"
                        'alles übertragen:
                        Dim inhalt As String
                        'in die Datei schreiben
                        'den string vorher verschlüsseln
                        Dim ii As Short
                        ' Every entry is encoded, not only the changed one, because Output mode
                        ' replaces the file's whole content.
                        For ii = 0 To eintragsanzahl - 1
                            inhalt = inhalt & verschlüssler2(dat(ii)(0)) & "|" _
                            & verschlüssler2(dat(ii)(1)) & "|" _
                            & verschlüssler2(dat(ii)(2)) & "|" _
                            & verschlüssler2(dat(ii)(3)) & "|" _
                            & verschlüssler(13, dat(ii)(4)) & "|" _
                            & verschlüssler(12, dat(ii)(5)) & "|" _
                            & verschlüssler(11, dat(ii)(6)) & "|" _
                            & verschlüssler(10, dat(ii)(7)) & "|" _
                            & verschlüssler(9, dat(ii)(8)) & "|" _
                            & verschlüssler(8, dat(ii)(9)) & "|" _
                            & verschlüssler(7, dat(ii)(10)) & "|" _
                            & verschlüssler(6, dat(ii)(11)) & "|" _
                            & verschlüssler(5, dat(ii)(12)) & "|" _
                            & verschlüssler(4, dat(ii)(13)) & "|" _
                            & verschlüssler2(dat(ii)(14)) & "|" _
                            & verschlüssler2(dat(ii)(15)) & vbLf
                        Next
                        ' Print adds no line ending of its own, so dropping the last vbLf makes
                        ' the file end on the final record.
                        inhalt = inhalt.TrimEnd(vbLf)

                        FileOpen(nr, datei, OpenMode.Output)
                        Print(nr, inhalt)
                        FileClose(nr)
                        nr = FreeFile()
                        datei = "han"
                        FileOpen(nr, datei, OpenMode.Output)
                        Print(nr, geändert)
                        FileClose(nr)
                    Else
                        MsgBox("falsches Passwort!")
                    End If
                End If
            Else
                ' Counts entries whose name differs; the test below only fires, on the last pass,
                ' if all eintragsanzahl names differ.
                andere = andere + 1
            End If
            If andere = eintragsanzahl Then MsgBox("Spieler existiert nicht! bitte legen sie ihn neu an!") : Exit Sub
        Next
        ' Reached after a match whether the user confirmed, declined or typed a non-matching
        ' password.
        Me.Close()

    End Sub
    ''' <summary>
    ''' Writes a whole number in the given base, most significant digit first, using 0 to 9 and then
    ''' A, B, C for remainders 10 to 12. Example in base 13: 100 leaves remainder 9, then 7, giving
    ''' "79"; 25 leaves 12, then 1, giving "1C". Empty text is taken as 0.
    ''' </summary>
    Function verschlüssler(ByVal basis As Short, ByVal zahl As String)
        Dim dez As Integer
        Dim ergebnis As String
        Dim rest As Short
        If zahl = "" Then zahl = 0

        ' Int rounds down; a value outside the Integer range fails on this assignment.
        dez = Int(zahl)

        ' Each pass takes the lowest digit and puts it in front, so the digits come out in reading
        ' order.
        Do Until dez = 0
            rest = dez Mod basis

            If rest < 10 Then ergebnis = rest & ergebnis
            ' Adding 55 maps 10 to 65, the code of A.
            If rest >= 10 Then ergebnis = Chr(rest + 55) & ergebnis

            dez = dez \ basis
        Loop
        ' A zero input skips the loop and leaves ergebnis empty, so the result becomes "0".
        If ergebnis = "" Then ergebnis = 0
        If ergebnis = Nothing Then ergebnis = 0
        Return ergebnis

    End Function

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        'neu anlegen bzw. 1. eintrag
        Dim nr As Short
        Dim i, andere As Short
        ' With no entries the user is told so, and the code then falls through to creating a first
        ' table below.
        If eintragsanzahl = 0 Then
            MsgBox("keine Datenbank vorhanden!")
        Else
            For i = 0 To eintragsanzahl - 1
                If TextBox1.Text = "" Then MsgBox("Sie haben keinen Namen angegeben!") : Exit Sub
                If TextBox14.Text = "" Then MsgBox("Sie haben kein pers. Passwort angegeben!") : Exit Sub
                If TextBox3.Text = "" Then MsgBox("Sie haben kein Ally-Passwort angegeben!") : Exit Sub
                ' A duplicate name stops at once, so reaching the count below means the name is
                ' new.
                If dat(i)(1) = TextBox1.Text Then MsgBox("Name existiert bereits!") : Exit Sub

                andere = andere + 1
                ' True only on the last pass, after all names have been checked.
                If andere = eintragsanzahl Then
                    Dim anlegen = MsgBox("Wollen Sie einen neuen Eintrag anlegen?", MsgBoxStyle.YesNo)
                    If anlegen = MsgBoxResult.Yes Then
                        ' The new entry goes at index eintragsanzahl, one past the last used slot.
                        i = eintragsanzahl
                        ReDim Preserve dat(i)
                        Dim na1 As Short
                        ' Each pass grows the new row by one, ending with the 16 fields 0 to 15.
                        For na1 = 0 To 15
                            ReDim Preserve dat(i)(na1)
                        Next

                        dat(i)(0) = TextBox3.Text
                        dat(i)(1) = TextBox1.Text
                        dat(i)(2) = TextBox2.Text
                        dat(i)(3) = ComboBox1.SelectedItem
                        dat(i)(4) = Val(TextBox4.Text)
                        dat(i)(5) = Val(TextBox5.Text)
                        dat(i)(6) = Val(TextBox6.Text)
                        dat(i)(7) = Val(TextBox7.Text)
                        dat(i)(8) = Val(TextBox8.Text)
                        dat(i)(9) = Val(TextBox9.Text)
                        dat(i)(10) = Val(TextBox10.Text)
                        dat(i)(11) = Val(TextBox11.Text)
                        dat(i)(12) = Val(TextBox12.Text)
                        dat(i)(13) = Val(TextBox13.Text)
                        dat(i)(15) = TextBox14.Text

                        dat(i)(14) = Now.Date & " " & Now.Hour & ":" & Now.Minute

                        geändert = dat(i)(1)
                        ' The For limit was fixed when the loop began, so raising the count here
                        ' adds no pass; the rewrite below already includes the new row.
                        eintragsanzahl = eintragsanzahl + 1
                        nr = FreeFile()
                        Dim datei = "TRP.car"
                        'alles übertragen:
                        Dim inhalt As String
                        'in die Datei schreiben
                        'den string vorher verschlüsseln
                        Dim r As Short
                        For r = 0 To eintragsanzahl - 1
                            inhalt = inhalt & verschlüssler2(dat(r)(0)) & "|" _
                            & verschlüssler2(dat(r)(1)) & "|" _
                            & verschlüssler2(dat(r)(2)) & "|" _
                            & verschlüssler2(dat(r)(3)) & "|" _
                            & verschlüssler(13, dat(r)(4)) & "|" _
                            & verschlüssler(12, dat(r)(5)) & "|" _
                            & verschlüssler(11, dat(r)(6)) & "|" _
                            & verschlüssler(10, dat(r)(7)) & "|" _
                            & verschlüssler(9, dat(r)(8)) & "|" _
                            & verschlüssler(8, dat(r)(9)) & "|" _
                            & verschlüssler(7, dat(r)(10)) & "|" _
                            & verschlüssler(6, dat(r)(11)) & "|" _
                            & verschlüssler(5, dat(r)(12)) & "|" _
                            & verschlüssler(4, dat(r)(13)) & "|" _
                            & verschlüssler2(dat(r)(14)) & "|" _
                            & verschlüssler2(dat(r)(15)) & vbLf
                        Next
                        inhalt = inhalt.TrimEnd(vbLf)

                        FileOpen(nr, datei, OpenMode.Output)
                        Print(nr, inhalt)
                        FileClose(nr)
                    Else
                        MsgBox("falsches Passwort!")
                    End If
                End If
            Next
            ' Exit Sub confines the first-table branch below to the case with no entries.
            Me.Close()
            Exit Sub
        End If
        Dim erstellen As MsgBoxResult = MsgBox("Wollen sie eine neue erstellen?", MsgBoxStyle.YesNo)

        ' Starts the table at index 0 with a single row and writes only that row.
        If erstellen = MsgBoxResult.Yes Then
            Dim na As Short = 0
            ReDim Preserve dat(na)
            Dim na1 As Short
            For na1 = 0 To 15
                ReDim Preserve dat(na)(na1)
            Next

            dat(na)(0) = TextBox3.Text
            dat(na)(1) = TextBox1.Text
            dat(na)(2) = TextBox2.Text
            dat(na)(3) = ComboBox1.SelectedItem
            dat(na)(4) = Val(TextBox4.Text)
            dat(na)(5) = Val(TextBox5.Text)
            dat(na)(6) = Val(TextBox6.Text)
            dat(na)(7) = Val(TextBox7.Text)
            dat(na)(8) = Val(TextBox8.Text)
            dat(na)(9) = Val(TextBox9.Text)
            dat(na)(10) = Val(TextBox10.Text)
            dat(na)(11) = Val(TextBox11.Text)
            dat(na)(12) = Val(TextBox12.Text)
            dat(na)(13) = Val(TextBox13.Text)
            dat(na)(15) = TextBox14.Text

            dat(na)(14) = Now.Date & " " & Now.Hour & ":" & Now.Minute

            geändert = dat(na)(1)
            eintragsanzahl = eintragsanzahl + 1
            nr = FreeFile()
            Dim datei = "TRP.car"
            'alles übertragen:
            Dim inhalt As String
            'in die Datei schreiben
            'den string vorher verschlüsseln
            inhalt = inhalt & verschlüssler2(dat(na)(0)) & "|" _
            & verschlüssler2(dat(na)(1)) & "|" _
            & verschlüssler2(dat(na)(2)) & "|" _
            & verschlüssler2(dat(na)(3)) & "|" _
            & verschlüssler(13, dat(na)(4)) & "|" _
            & verschlüssler(12, dat(na)(5)) & "|" _
            & verschlüssler(11, dat(na)(6)) & "|" _
            & verschlüssler(10, dat(na)(7)) & "|" _
            & verschlüssler(9, dat(na)(8)) & "|" _
            & verschlüssler(8, dat(na)(9)) & "|" _
            & verschlüssler(7, dat(na)(10)) & "|" _
            & verschlüssler(6, dat(na)(11)) & "|" _
            & verschlüssler(5, dat(na)(12)) & "|" _
            & verschlüssler(4, dat(na)(13)) & "|" _
            & verschlüssler2(dat(na)(14)) & "|" _
            & verschlüssler2(dat(na)(15)) & vbLf
            inhalt = inhalt.TrimEnd(vbLf)

            FileOpen(nr, datei, OpenMode.Output)
            Print(nr, inhalt)
            FileClose(nr)

        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'laden des truppen-strings
        Dim n As String = InputBox("Wer?")
        Dim ppw As String = InputBox("pers. Passwort?")
        Dim i, andere As Short
        ' Stops at the first name match whose password differs; a matching password fills the form
        ' and the scan goes on.
        For i = 0 To eintragsanzahl - 1
            If dat(i)(1) = n Then
                If dat(i)(15) = ppw Then

                    TextBox3.Text = dat(i)(0)
                    TextBox1.Text = dat(i)(1)
                    TextBox2.Text = dat(i)(2)
                    ' Setting the item raises SelectedIndexChanged when the index changes, which
                    ' swaps the icon set.
                    ComboBox1.SelectedItem = dat(i)(3)
                    TextBox4.Text = dat(i)(4)
                    TextBox5.Text = dat(i)(5)
                    TextBox6.Text = dat(i)(6)
                    TextBox7.Text = dat(i)(7)
                    TextBox8.Text = dat(i)(8)
                    TextBox9.Text = dat(i)(9)
                    TextBox10.Text = dat(i)(10)
                    TextBox11.Text = dat(i)(11)
                    TextBox12.Text = dat(i)(12)
                    TextBox13.Text = dat(i)(13)
                    ' The timestamp in field 14 is not shown on the form.
                    TextBox14.Text = dat(i)(15)

                Else
                    MsgBox("falsches Passwort")
                    Exit For
                End If
            Else
                andere = andere + 1
            End If
            ' With no entries the loop never runs, so no message appears.
            If andere = eintragsanzahl Then MsgBox("Spieler existiert nicht!")
        Next

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim n As String = InputBox("Wer?")
        Dim ppw As String = InputBox("pers. Passwort?")
        ' Keeps the count from before the delete, because eintragsanzahl drops inside the loop and
        ' the not-found test needs the original.
        Dim anz As Short = eintragsanzahl
        Dim i, andere As Short
        For i = 0 To eintragsanzahl - 1
            If dat(i)(1) = n Then
                If dat(i)(15) = ppw Then

                    ' Removes entry i by putting the last entry in its place and shortening the
                    ' count; the array keeps its size. Example: with 3 entries and i = 0, entry 2
                    ' moves to 0 and only entries 0 and 1 are written. If i is the last entry, the
                    ' copy changes nothing and only the count shrinks.
                    dat(i) = dat(eintragsanzahl - 1)
                    eintragsanzahl = eintragsanzahl - 1
                    'neu schreiben
                    'in die Datei schreiben
                    'den string vorher verschlüsseln

                    Dim nr As Short = FreeFile()
                    Dim datei = "TRP.car"
                    'alles übertragen:
                    Dim inhalt As String = ""
                    Dim ii As Short
                    ' Writes only the remaining eintragsanzahl rows.
                    For ii = 0 To eintragsanzahl - 1
                        inhalt = inhalt & verschlüssler2(dat(ii)(0)) & "|" _
                        & verschlüssler2(dat(ii)(1)) & "|" _
                        & verschlüssler2(dat(ii)(2)) & "|" _
                        & verschlüssler2(dat(ii)(3)) & "|" _
                        & verschlüssler(13, dat(ii)(4)) & "|" _
                        & verschlüssler(12, dat(ii)(5)) & "|" _
                        & verschlüssler(11, dat(ii)(6)) & "|" _
                        & verschlüssler(10, dat(ii)(7)) & "|" _
                        & verschlüssler(9, dat(ii)(8)) & "|" _
                        & verschlüssler(8, dat(ii)(9)) & "|" _
                        & verschlüssler(7, dat(ii)(10)) & "|" _
                        & verschlüssler(6, dat(ii)(11)) & "|" _
                        & verschlüssler(5, dat(ii)(12)) & "|" _
                        & verschlüssler(4, dat(ii)(13)) & "|" _
                        & verschlüssler2(dat(ii)(14)) & "|" _
                        & verschlüssler2(dat(ii)(15)) & vbLf
                    Next
                    inhalt = inhalt.TrimEnd(vbLf)

                    FileOpen(nr, datei, OpenMode.Output)
                    Print(nr, inhalt)
                    FileClose(nr)


                Else
                    MsgBox("falsches Passwort")
                    Exit For
                End If
            Else
                andere = andere + 1
            End If
            If andere = anz Then MsgBox("Spieler existiert nicht!")
        Next

    End Sub

    ''' <summary>
    ''' Shifts each character up by twice its position plus 2, then appends two random characters.
    ''' Example: "ab" becomes "c" (97+2) and "f" (98+4), followed by the tail. A shifted "|" is
    ''' stored as Chr(15), so it cannot split a field in TRP.car. Empty input returns only the
    ''' two-character tail.
    ''' </summary>
    Function verschlüssler2(ByVal was As String) As Object
        Dim ergebnis As String
        Dim anhang As String
        Dim i As Short, i2 As Short
        Dim ch As String
        For i = 0 To Len(was) - 1
            ch = Chr(Asc(was.Substring(i, 1)) + (2 * i) + 2)
            If ch = "|" Then ch = Chr(15)
            ergebnis = ergebnis & ch
        Next
        ' Each pass overwrites anhang, so however many passes the current second gives, only two
        ' characters are kept.
        For i2 = 0 To Now.Second
            ' Codes run from 125 to 220, so the tail can never be "|" (124).
            anhang = Chr(Int(Rnd() * 96 + 125)) & Chr(Int(Rnd() * 96 + 125))
        Next

        Return ergebnis & anhang
    End Function
End Class
