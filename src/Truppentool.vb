Imports System.IO

Public Class Truppentool
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Wird vom Windows Form-Designer benötigt.
        InitializeComponent()

        'Hinzufügen von Initialisierungen nach dem Aufruf von InitializeComponent()

    End Sub

    Dim alles As String
    Dim alles2 As String
    Dim teil() As String
    Dim teil2() As String
    Dim dat2()() As String
    Dim ttt2 As Int16
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'Laden Button
        If File.Exists("TRP.car") = False Then
            MsgBox("Datenbank nciht vorhanden!")
            Exit Sub
        End If
        If eintragsanzahl = 0 Then
            MsgBox("keine Datenbank vorhanden!")
            Exit Sub
        End If
        Dim na As String = InputBox("Geben Sie ihr Allianz-Passwort ein!")
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        ListBox4.Items.Clear()
        Dim a As Int16
        For a = 0 To eintragsanzahl - 1
            If na = dat(a)(0) Then
                ListBox1.Items.Add(dat(a)(1) & "    ")
            End If
            If na = dat(a)(0) And dat(a)(3) = "Gallier" Then
                ListBox2.Items.Add(dat(a)(4) & " Phalanx, " & dat(a)(5) & " Schwertkämpfer, " & dat(a)(6) & " Späher, " & dat(a)(7) & " Teutates Blitze, " & dat(a)(8) & " Druidenreiter, " & dat(a)(9) & " Haeduaner, " & dat(a)(10) & " Rammen, " & dat(a)(11) & " Katapulte, " & dat(a)(12) & " Stammies, " & dat(a)(13) & " Siedler     ")
            End If
            If na = dat(a)(0) And dat(a)(3) = "Römer" Then
                ListBox2.Items.Add(dat(a)(4) & " Legionäre, " & dat(a)(5) & " Prätorianer, " & dat(a)(6) & " Imperianer, " & dat(a)(7) & " Equites Legatie, " & dat(a)(8) & " Equites Imperatoris, " & dat(a)(9) & " Equites Caesaris, " & dat(a)(10) & " Rammen, " & dat(a)(11) & " Katapulte, " & dat(a)(12) & " Stammies, " & dat(a)(13) & " Siedler     ")
            End If
            If na = dat(a)(0) And dat(a)(3) = "Germane" Then
                ListBox2.Items.Add(dat(a)(4) & " Keulenschwinger, " & dat(a)(5) & " Speerkämpfer, " & dat(a)(6) & " Axtkämpfer, " & dat(a)(7) & " Kundschafter, " & dat(a)(8) & " Paladine, " & dat(a)(9) & " Teutonen Reiter, " & dat(a)(10) & " Rammen, " & dat(a)(11) & " Katapulte, " & dat(a)(12) & " Stammies, " & dat(a)(13) & " Siedler     ")
            End If
            If na = dat(a)(0) Then
                ListBox3.Items.Add(dat(a)(2) & "     ")
            End If
            If na = dat(a)(0) Then
                ListBox4.Items.Add(dat(a)(14))
            End If
        Next
    End Sub

    Private Sub Truppentool_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        startfenster.show()
    End Sub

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

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'editieren Button
        Dim edi2 As New truppedit
        edi2.ShowDialog()
    End Sub

    Private Sub Truppentool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'laden wenn Form aufgerufen wird
        If File.Exists("TRP.car") = True Then
            Dim datei As String
            Dim ds2 As Int16
            ds2 = FreeFile()
            datei = "TRP.car"
            FileOpen(ds2, datei, OpenMode.Input)
            alles = InputString(ds2, LOF(ds2))
            teil = Split(alles, Chr(10))
            FileClose(ds2)

            eintragsanzahl = teil.Length
            If teil(0) = "" Then
                eintragsanzahl = eintragsanzahl - 1
            End If
            If eintragsanzahl = 0 Then
                Exit Sub
            End If
            Dim a, b, c As Int16
            For a = 0 To eintragsanzahl - 1
                ReDim Preserve dat(a)
                ReDim Preserve dat(a)(15)
                dat(a) = Split(teil(a), "|")
                For b = 4 To 13
                    If a <> teil.Length Then dat(a)(b) = entschlüssler(17 - b, dat(a)(b))
                Next
                For c = 0 To 3
                    If a <> teil.Length Then dat(a)(c) = entschlüssler2(dat(a)(c))
                Next
                If a <> teil.Length Then dat(a)(14) = entschlüssler2(dat(a)(14))
                If a <> teil.Length Then dat(a)(15) = entschlüssler2(dat(a)(15))
            Next

            If File.Exists("han") = True Then
                ds2 = FreeFile()
                datei = "han"
                FileOpen(ds2, datei, OpenMode.Input)
                geändert = LineInput(ds2)
                FileClose(ds2)
            End If
        End If
    End Sub

    Public Function entschlüssler(ByVal verschl As Int16, ByVal zahl As String)
        Dim zeichen(26) As Char, a As Int16, text As String, ergebnis, buchstabe As String
        Dim stelle As Long
        For a = 0 To 25
            zeichen(a) = Chr(Asc("A") + a)
        Next
        text = zahl
        For stelle = Len(text) - 1 To 0 Step -1
            buchstabe = text.Substring(stelle, 1)
            If buchstabe.Trim(zeichen) <> "" Then
                ergebnis = ergebnis + Int(buchstabe) * (Int(verschl) ^ (Len(text) - 1 - stelle))
            Else
                buchstabe = (Asc(buchstabe) - 55)
                ergebnis = ergebnis + Int(buchstabe) * (Int(verschl) ^ (Len(text) - 1 - stelle))
            End If
        Next
        Return (ergebnis)
    End Function

    Function entschlüssler2(ByVal text As String) 'Dekodierung
        Dim i As Int16, temp As String = ""
        Try
            text = text.Substring(0, text.Length - 2)
            For i = 0 To text.Length - 1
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

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'aktualisieren button
        Dim antw As MsgBoxResult
        antw = MsgBox("Wollen sie ihre Datenbank nun mit der Onlinedatenbank synchronisieren? (Internetverbindung erforderlich)", MsgBoxStyle.YesNo)
        If antw = MsgBoxResult.Yes Then
            Dim datei As String
            Dim ds As Int16
            WebClient1.DownloadFile("http://trp-sync.example/TRP.car", "TRP2.car")
            If File.Exists("TRP.car") = False Then
                FileCopy("TRP2.car", "TRP.car")
                Kill("TRP2.car")
                Call Truppentool_Load(sender, e)
                MsgBox("Liste wurde heruntergeladen.")
                Exit Sub
            End If

            ds = FreeFile()
            datei = "TRP2.car"
            FileOpen(ds, datei, OpenMode.Input)
            alles2 = InputString(ds, LOF(ds))
            teil2 = Split(alles2, Chr(10))
            FileClose(ds)

            ttt2 = teil2.Length
            If teil2(0) = "" Then
                ttt2 = ttt2 - 1
            End If
            If ttt2 = 0 Then
                Exit Sub
            End If
            Dim a, b, c As Int16
            For a = 0 To ttt2 - 1
                ReDim Preserve dat2((a))
                ReDim Preserve dat2((a))(15)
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

            If geändert <> "" Then
                Dim bla As Int16
                Dim z2 As Int16 = 0
                Dim z3 As Int16 = 0
                For bla = 0 To eintragsanzahl - 1
                    If dat(bla)(1) = geändert Then
                        z2 = bla + 1
                    End If
                Next
                For bla = 0 To ttt2 - 1
                    ReDim Preserve dat2((bla))(15)
                    If dat2(bla)(1) = geändert Then
                        If z2 = 0 Then
                            dat2((bla)) = dat2((ttt2 - 1))
                            Erase dat2((ttt2 - 1))
                            ttt2 = ttt2 - 1
                        Else
                            dat2((bla)) = dat((z2 - 1))
                        End If
                        z3 = z3 + 1
                    End If
                Next
                If z3 = 0 And z2 <> 0 Then
                    ReDim Preserve dat2(ttt2 + 1)
                    ReDim Preserve dat2((ttt2 + 1))(15)
                    dat2(ttt2) = dat((z2 - 1))
                    ttt2 = ttt2 + 1
                End If
            End If

            Dim geht As String = "", batpfad As String
            ds = FreeFile()
            datei = "TRP.car"
            For a = 0 To ttt2 - 1
                geht = geht & verschlüssler2(dat2(a)(0))
                geht = geht & "|" & verschlüssler2(dat2(a)(1)) & "|"
                geht = geht & verschlüssler2(dat2(a)(2)) & "|"
                geht = geht & verschlüssler2(dat2(a)(3)) & "|"
                geht = geht & verschlüssler(13, dat2(a)(4))
                geht = geht & "|" & verschlüssler(12, dat2(a)(5))
                geht = geht & "|" & verschlüssler(11, dat2(a)(6))
                geht = geht & "|" & verschlüssler(10, dat2(a)(7))
                geht = geht & "|" & verschlüssler(9, dat2(a)(8))
                geht = geht & "|" & verschlüssler(8, dat2(a)(9))
                geht = geht & "|" & verschlüssler(7, dat2(a)(10))
                geht = geht & "|" & verschlüssler(6, dat2(a)(11))
                geht = geht & "|" & verschlüssler(5, dat2(a)(12))
                geht = geht & "|" & verschlüssler(4, dat2(a)(13))
                geht = geht & "|" & verschlüssler2(dat2(a)(14))
                geht = geht & "|" & verschlüssler2(dat2(a)(15)) & Chr(10)
            Next
            geht = geht.TrimEnd(Chr(10))
            FileOpen(ds, datei, OpenMode.Output)
            Print(ds, geht)
            FileClose(ds)

            batpfad = (Environment.CurrentDirectory & "\")
            ds = FreeFile()
            datei = batpfad & "h.bat"
            Dim batdatei As New Process
            FileOpen(ds, datei, OpenMode.Output)
            Print(ds, ("ftp -n -i -s:" & Chr(34) & batpfad & "huch.txt" & Chr(34)))
            FileClose(ds)
            ds = FreeFile()
            datei = batpfad & "huch.txt"
            FileOpen(ds, datei, OpenMode.Output)
            Print(ds, "open trp-sync.example" & Chr(13) & Chr(10) & "user trpuser PASSWORD_PLACEHOLDER" & Chr(13) & Chr(10) & "lcd " & Chr(34) & batpfad & Chr(34) & Chr(13) & Chr(10) & "put TRP.car" & Chr(13) & Chr(10) & "close" & Chr(13) & Chr(10) & "quit")
            FileClose(ds)
            batdatei.StartInfo.FileName = (batpfad & "h.bat")
            batdatei.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            batdatei.Start()
            batdatei.WaitForExit()
            Kill("h.bat")
            Kill("huch.txt")

            MsgBox("fertig^^")

            If File.Exists("TRP.car") = True Then
                ds = FreeFile()
                datei = "TRP.car"
                FileOpen(ds, datei, OpenMode.Input)
                alles = InputString(ds, LOF(ds))
                teil = Split(alles, Chr(10))
                FileClose(ds)

                eintragsanzahl = teil.Length
                If teil(0) = "" Then
                    eintragsanzahl = eintragsanzahl - 1
                End If
                If eintragsanzahl = 0 Then
                    Exit Sub
                End If
                Dim a2, b2, c2 As Int16
                For a2 = 0 To eintragsanzahl - 1
                    ReDim Preserve dat((a2))
                    ReDim Preserve dat((a2))(15)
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
                    ds = FreeFile()
                    datei = "han"
                    FileOpen(ds, datei, OpenMode.Input)
                    geändert = LineInput(ds)
                    FileClose(ds)
                End If
            End If
        End If
    End Sub

    Public Function verschlüssler2(ByVal was As String)
        Dim i As Int16, temp, ant As String
        For i = 0 To Len(was) - 1
            Dim temp2 As String
            temp2 = Chr((Asc(was.Substring(i, 1)) + 2 * i + 2))
            If temp2 = "|" Then
                temp2 = Chr(15)
            End If
            temp = temp & temp2
        Next
        For i = 0 To Now.Second
            ant = Chr(Int(((Rnd() * 96) + 125))) & Chr(Int(((Rnd() * 96) + 125)))
        Next
        Return temp & ant
    End Function

    Public Function verschlüssler(ByVal verschl As Int16, ByVal zahl As String)
        Dim zeichen(26) As Char, d As Int16
        Dim a As Integer, geht As String
        For d = 0 To 25
            zeichen(d) = Chr(Asc("A") + d)
        Next
        If zahl = "" Then zahl = 0
        a = Int(zahl)
        Do While a <> 0
            Dim y As Int16 = (a Mod Int(verschl))
            If y < 10 Then geht = y & geht
            If y >= 10 Then geht = Chr(y + 55) & geht
            a = a \ Int(verschl)
        Loop
        If geht = "" Then geht = 0
        If geht = Nothing Then geht = 0
        Return geht
    End Function

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
