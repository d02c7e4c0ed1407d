''' <summary>
''' Computes straight-line distances between two coordinate pairs and the travel times of troops. It
''' uses a 61-entry table, truzeit, whose Name and Felder fields the Load handler reads from the
''' random-access file Geschw.car. Wegrechner returns the shortest of nine candidate distances.
''' Button1 turns that distance into hours, minutes and seconds, either for one troop or for the
''' slowest of several. Button2 infers which troops fit an observed time, and Button6 and Button5
''' solve the time formula backwards for a level. The table is used in three blocks (entries 0–20,
''' 21–40 and 41–60) chosen by CB3 or cb4, and every handler writes its result into the shared
''' berichtText before opening a new bericht dialog modally.
''' </summary>
Public Class wegberechner

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie die Initialisierungen nach dem Aufruf von InitializeComponent() hinzu

    End Sub

    ''' <summary>
    ''' Fills truzeit from Geschw.car in the working directory, reading each record in the layout of
    ''' truzeit's element type. If the file is missing the handler returns at once and truzeit keeps
    ''' whatever it already held, so the troop lists built later may stay empty.
    ''' </summary>
    Private Sub wegberechner_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not System.IO.File.Exists("Geschw.car") Then Exit Sub
        Dim tfil As Short
        Dim Code As Short
        Dim Fil As String
        ' FreeFile supplies an unused file number, so this open does not collide with another file
        ' opened through FileOpen.
        tfil = FreeFile()
        Fil = "Geschw.car"
        FileOpen(tfil, Fil, OpenMode.Random)
        ' Random-access record numbers start at 1, so entry Code comes from record Code + 1: entry
        ' 0 from record 1, entry 60 from record 61.
        For Code = 0 To 60
            FileGet(tfil, truzeit(Code), Code + 1)
        Next Code
        ' FileClose without arguments closes every file opened with FileOpen, not only tfil.
        FileClose()
    End Sub

    ''' <summary>
    ''' Shows startfenster again whenever this form closes; the close itself is never cancelled
    ''' here.
    ''' </summary>
    Private Sub wegberechner_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        startfenster.show()
    End Sub

    ''' <summary>
    ''' Toggles between the narrow form (304) and the wide form (512) that shows GroupBox1. The
    ''' narrow width at the start depends on the system's window borders, so any width other than
    ''' 512 counts as narrow. A click while wide always collapses the form, even if GroupBox2 was
    ''' showing.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Me.Width = 512 Then
            Me.Width = 304
            GroupBox1.Visible = False
            GroupBox2.Visible = False
        Else
            Me.Width = 512
            GroupBox1.Visible = True
            GroupBox2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as Button3, but widening shows GroupBox2 instead of GroupBox1; a click while
    ''' wide collapses the form whichever group was visible.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Me.Width = 512 Then
            Me.Width = 304
            GroupBox2.Visible = False
            GroupBox1.Visible = False
        Else
            Me.Width = 512
            GroupBox2.Visible = True
            GroupBox1.Visible = False
        End If
    End Sub


    ''' <summary>
    ''' RB1 selects Button1's cb1 path, so the multi-select list lb1 is locked while RB1 is checked.
    ''' </summary>
    Private Sub RB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB1.CheckedChanged
        lb1.Enabled = Not RB1.Checked
    End Sub

    ''' <summary>
    ''' Rb2 is the counterpart: while it is checked cb1 is locked, and Button1 uses its lb1 branch,
    ''' which runs whenever RB1is unchecked.
    ''' </summary>
    Private Sub Rb2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rb2.CheckedChanged
        cb1.Enabled = Not Rb2.Checked
    End Sub

    ''' <summary>
    ''' Rebuilds cb1, lb1 and cb2 from one block of truzeit: index 2 takes entries 0–20, 1 takes
    ''' 21–40 and 0 takes 41–60. Entries with an empty name are skipped, so list positions do not
    ''' match table indices, and every later lookup goes by name instead.
    ''' </summary>
    Private Sub CB3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB3.SelectedIndexChanged
        cb1.Items.Clear()
        lb1.Items.Clear()
        cb2.Items.Clear()
        If CB3.SelectedIndex = 2 Then
            For i As Short = 0 To 20
                If truzeit(i).Name <> "" Then cb1.Items.Add(truzeit(i).Name)
                If truzeit(i).Name <> "" Then lb1.Items.Add(truzeit(i).Name)
                If truzeit(i).Name <> "" Then cb2.Items.Add(truzeit(i).Name)
            Next
        ElseIf CB3.SelectedIndex = 1 Then
            For i As Short = 21 To 40
                If truzeit(i).Name <> "" Then cb1.Items.Add(truzeit(i).Name)
                If truzeit(i).Name <> "" Then lb1.Items.Add(truzeit(i).Name)
                If truzeit(i).Name <> "" Then cb2.Items.Add(truzeit(i).Name)
            Next
        ElseIf CB3.SelectedIndex = 0 Then
            For i As Short = 41 To 60
                If truzeit(i).Name <> "" Then cb1.Items.Add(truzeit(i).Name)
                If truzeit(i).Name <> "" Then lb1.Items.Add(truzeit(i).Name)
                If truzeit(i).Name <> "" Then cb2.Items.Add(truzeit(i).Name)
            Next
        End If
        ' Setting RB1.Checked raises RB1_CheckedChanged only if RB1 was unchecked, which then
        ' disables lb1 again; cb1 is enabled explicitly here because Rb2 may have locked it.
        cb1.Enabled = True
        RB1.Enabled = True
        Rb2.Enabled = True
        RB1.Checked = True
    End Sub

    ''' <summary>
    ''' Returns the shortest of nine Euclidean distances between the points (a1, a2) and (b1, b2).
    ''' Each axis difference is taken either directly or as 801 plus or minus that difference, as if
    ''' each axis wrapped with period 801, and all nine combinations are tried. Example: a1 = -400,
    ''' b1 = 400, a2 = b2 = 0 is 800 apart directly, but rech(3) gives 1, so 1 is returned.
    ''' </summary>
    Function Wegrechner(ByVal a1 As Short, ByVal b1 As Short, ByVal a2 As Short, ByVal b2 As Short) As Double
        Dim rech(8) As Double
        Dim kürzeste As Double, i As Short
        ' In these terms 400 + b2 + 1 + (400 - a2) equals 801 + b2 - a2, and 400 - b2 + 1 + (400 +
        ' a2) equals 801 - b2 + a2; the a1/b1 factor likewise uses |a1 - b1|, 801 - b1 + a1 or 801
        ' + b1 - a1.
        rech(0) = Math.Sqrt((400 + b2 + 1 + (400 - a2)) ^ 2 + (400 - b1 + 1 + (400 + a1)) ^ 2)
        rech(1) = Math.Sqrt((400 + b2 + 1 + (400 - a2)) ^ 2 + (Math.Abs(a1 - b1)) ^ 2)
        rech(2) = Math.Sqrt((400 + b2 + 1 + (400 - a2)) ^ 2 + (400 + b1 + 1 + (400 - a1)) ^ 2)
        rech(3) = Math.Sqrt((Math.Abs(a2 - b2)) ^ 2 + (400 - b1 + 1 + (400 + a1)) ^ 2)
        rech(4) = Math.Sqrt((Math.Abs(a2 - b2)) ^ 2 + (Math.Abs(a1 - b1)) ^ 2)
        rech(5) = Math.Sqrt((Math.Abs(a2 - b2)) ^ 2 + (400 + b1 + 1 + (400 - a1)) ^ 2)
        rech(6) = Math.Sqrt((400 - b2 + 1 + (400 + a2)) ^ 2 + (400 + b1 + 1 + (400 - a1)) ^ 2)
        rech(7) = Math.Sqrt((400 - b2 + 1 + (400 + a2)) ^ 2 + (Math.Abs(a1 - b1)) ^ 2)
        rech(8) = Math.Sqrt((400 - b2 + 1 + (400 + a2)) ^ 2 + (400 - b1 + 1 + (400 + a1)) ^ 2)
        ' The search starts at 3000, so 3000 comes back only if every candidate is at least that
        ' large.
        kürzeste = 3000
        For i = 0 To 8
            If rech(i) < kürzeste Then kürzeste = rech(i)
        Next
        Return kürzeste
    End Function

    ''' <summary>
    ''' Computes a travel time from the Wegrechner distance. With RB1 checked, the speed is the
    ''' Felder value of the troop named in cb1. Otherwise it is the smallest positive Felder value
    ''' among the troops selected in lb1. Times are in hours, since the distance is divided by
    ''' Felder, and are then split into hours:minutes:seconds.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim entfernung As Double
        Dim sekunden As Double 'Die essentiellen sekinden
        Dim stunden As Double 'alles andere, einfach rechnen bis man sich festgelegt hat nach was man rechnen möchte (sekunden, minuten std.)
        Dim minuten As Double
        Dim eintrag, Tempo As Short 'Tempo ist der Feldwert der langsamsten Einheit
        Dim grundfelder As Double
        Dim restzeit, grundzeit As Double
        If RB1.Checked Then
            entfernung = Wegrechner(Val(txta1.Text), Val(txtb1.Text), Val(txta2.Text), Val(txtb2.Text))
            ' The check runs after the distance is computed; the placeholder text in cb1 means no
            ' troop was picked.
            If cb1.Text = "bitte auswählen" Then
                MsgBox("Keine Truppe ausgewählt")
                Exit Sub
            End If
            ' Uses the same block split as CB3_SelectedIndexChanged. If a name occurs twice in the
            ' block the later entry wins, and if it is not found at all Tempo stays 0.
            If CB3.SelectedIndex = 2 Then
                For eintrag = 0 To 20
                    If truzeit(eintrag).Name = cb1.Text Then Tempo = truzeit(eintrag).Felder
                Next
            ElseIf CB3.SelectedIndex = 1 Then
                For eintrag = 21 To 40
                    If truzeit(eintrag).Name = cb1.Text Then Tempo = truzeit(eintrag).Felder
                Next
            ElseIf CB3.SelectedIndex = 0 Then
                For eintrag = 41 To 60
                    If truzeit(eintrag).Name = cb1.Text Then Tempo = truzeit(eintrag).Felder
                Next
            End If
            ' ChbS doubles the speed, which halves every time computed below.
            If ChbS.Checked Then Tempo *= 2
            ' Without chbT, or with a TextBox1 value of 0 or less, the whole distance runs at
            ' Tempo.
            If Not chbT.Checked Or Val(TextBox1.Text) <= 0 Then
                grundzeit = entfernung / Tempo
                stunden = grundzeit
                ' Splits decimal hours: the fraction times 60 gives minutes, and the minutes'
                ' fraction times 60, rounded, gives seconds. A whole number of hours leaves
                ' minuten and sekunden at 0. Example: 7.2222 h becomes 7, 13 and 20.
                If (stunden Mod 1) <> 0 Then
                    minuten = (stunden - Math.Floor(stunden)) * 60
                    stunden = Math.Floor(stunden)
                    If (minuten Mod 1) <> 0 Then
                        sekunden = Math.Round((minuten - Math.Floor(minuten)) * 60)
                        minuten = Math.Floor(minuten)
                    End If
                End If
            Else
                ' The first 30 fields (or the whole distance if it is shorter) run at Tempo, and
                ' the rest at Tempo times 1 + TextBox1/10. Example: entfernung 50, Tempo 6 and
                ' TextBox1 5 give 30/6 = 5 h plus 20/9 = 2.222 h, 7.222 h in all, shown as
                ' 7:13:20.
                grundfelder = Math.Min(entfernung, 30)
                grundzeit = grundfelder / Tempo
                restzeit = (entfernung - grundfelder) / (Tempo * (1 + (Val(TextBox1.Text) / 10)))
                stunden = grundzeit + restzeit
                If (stunden Mod 1) <> 0 Then
                    minuten = (stunden - Math.Floor(stunden)) * 60
                    stunden = Math.Floor(stunden)
                    If (minuten Mod 1) <> 0 Then
                        sekunden = Math.Round((minuten - Math.Floor(minuten)) * 60)
                        minuten = Math.Floor(minuten)
                    End If
                End If
            End If
            ' berichtText is assigned before the bericht dialog is created and shown; every report
            ' in this form follows that order.
            berichtText = "Sie benötigen für den Weg von " & entfernung & " Feldern mit " & cb1.SelectedItem & " soviel Zeit: " & vbCrLf & stunden & ":" & minuten & ":" & sekunden
            Dim R As New bericht
            R.ShowDialog()
        Else
            Dim auswahl() As Object
            Dim cc, langsam As Short
            Dim tempi() As Object, minTempo As Short

            entfernung = Wegrechner(Val(txta1.Text), Val(txtb1.Text), Val(txta2.Text), Val(txtb2.Text))

            ' ReDim n gives n + 1 slots, so auswahl has one slot more than the selection. CopyTo
            ' fills the first Count of them and the last stays Nothing.
            ReDim Preserve auswahl(lb1.SelectedItems.Count)

            lb1.SelectedItems.CopyTo(auswahl, 0)
            Dim i, i3 As Short

            ' For each selected name, the matching Felder value from the chosen block goes into
            ' tempi at the same position the name has in auswahl, so an index into tempi also
            ' points back to its name.
            If CB3.SelectedIndex = 2 Then
                For i = 0 To lb1.SelectedItems.Count
                    For i3 = 0 To 20
                        If auswahl(i) = truzeit(i3).Name Then
                            ' tempi is only grown when a name matches, so its length follows the
                            ' highest matched index.
                            ReDim Preserve tempi(i)
                            tempi(i) = truzeit(i3).Felder
                        End If
                    Next
                Next
            ElseIf CB3.SelectedIndex = 1 Then
                For i = 0 To lb1.SelectedItems.Count
                    For i3 = 21 To 40
                        If auswahl(i) = truzeit(i3).Name Then
                            ReDim Preserve tempi(i)
                            tempi(i) = truzeit(i3).Felder
                        End If
                    Next
                Next
            ElseIf CB3.SelectedIndex = 0 Then
                For i = 0 To lb1.SelectedItems.Count
                    For i3 = 41 To 60
                        If auswahl(i) = truzeit(i3).Name Then
                            ReDim Preserve tempi(i)
                            tempi(i) = truzeit(i3).Felder
                        End If
                    Next
                Next
            End If
            ' Looks for the smallest value that is positive and below 100; zero entries are
            ' ignored. If nothing qualifies, Tempo ends up 100 and langsam stays 0.
            minTempo = 100

            For cc = 0 To lb1.SelectedItems.Count
                If tempi(cc) < minTempo And tempi(cc) > 0 Then
                    langsam = cc
                    minTempo = tempi(cc)
                End If
            Next

            ' From here on the slowest speed is treated exactly like the single troop's speed in
            ' the RB1 branch: doubled by ChbS, then split into hours, minutes and seconds.
            Tempo = minTempo

            If ChbS.Checked Then Tempo *= 2

            If Not chbT.Checked Or Val(TextBox1.Text) <= 0 Then
                grundzeit = entfernung / Tempo
                stunden = grundzeit
                If (stunden Mod 1) <> 0 Then
                    minuten = (stunden - Math.Floor(stunden)) * 60
                    stunden = Math.Floor(stunden)
                    If (minuten Mod 1) <> 0 Then
                        sekunden = Math.Round((minuten - Math.Floor(minuten)) * 60)
                        minuten = Math.Floor(minuten)
                    End If
                End If
            Else
                grundfelder = Math.Min(entfernung, 30)
                grundzeit = grundfelder / Tempo
                restzeit = (entfernung - grundfelder) / (Tempo * (1 + (Val(TextBox1.Text) / 10)))
                stunden = grundzeit + restzeit
                If (stunden Mod 1) <> 0 Then
                    minuten = (stunden - Math.Floor(stunden)) * 60
                    stunden = Math.Floor(stunden)
                    If (minuten Mod 1) <> 0 Then
                        sekunden = Math.Round((minuten - Math.Floor(minuten)) * 60)
                        minuten = Math.Floor(minuten)
                    End If
                End If
            End If

            ' auswahl(langsam) names the troop whose speed set the time.
            berichtText = "Sie benötigen für den Weg von " & entfernung & " Feldern mit " & auswahl(langsam) & " als langsamster Einheit soviel Zeit: " & vbCrLf & stunden & ":" & minuten & ":" & sekunden
            Dim R As New bericht
            R.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Works backwards from an observed time. The Wegrechner distance divided by the hours from
    ''' txtz1h, txtz1m and txtz1s gives a speed in fields per hour, which is halved when ChbS is
    ''' checked to undo the doubling used elsewhere. Every named entry of all 61 is then sorted by
    ''' Felder, whatever CB3 shows. Example: 20 fields in 2 h give speed 10, so Felder 9 to 11
    ''' match, 12 counts as faster and 8 as slower.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim dauer As Double
        Dim dabei, schneller, langsamer As String
        Dim tempo As Double
        tempo = Wegrechner(Val(txta1.Text), Val(txtb1.Text), Val(txta2.Text), Val(txtb2.Text))
        dauer = Val(txtz1h.Text) + (Val(txtz1m.Text) / 60) + (Val(txtz1s.Text) / 3600)
        tempo = tempo / dauer
        If ChbS.Checked Then tempo /= 2
        For i As Short = 0 To 60
            ' The ±1 boundaries belong to the matching group, because the first test is inclusive
            ' and the other two are strict.
            If truzeit(i).Felder <= (tempo + 1) And truzeit(i).Felder >= (tempo - 1) And truzeit(i).Name <> "" Then dabei &= vbCrLf & truzeit(i).Name
            If truzeit(i).Felder > (tempo + 1) And truzeit(i).Name <> "" Then schneller &= vbCrLf & truzeit(i).Name
            If truzeit(i).Felder < (tempo - 1) And truzeit(i).Name <> "" Then langsamer &= vbCrLf & truzeit(i).Name
        Next
        ' dabei, schneller and langsamer start as Nothing, which concatenates as an empty string,
        ' so an empty group prints only its heading.
        berichtText = "Ohne berücksichtigung des Turnierplatzes sind hier vermutlich dabei:" & dabei & vbCrLf & vbCrLf & "dabei könnten auch schnellere Truppen dabei sein, wie:" & schneller & vbCrLf & vbCrLf & "Aber mit sicherheit ohne Turnierplatz keine:" & langsamer
        Dim R As New bericht
        R.ShowDialog()
    End Sub

    ''' <summary>
    ''' Estimates the level from one observed time taken from txtz3h, txtz3m and txtz3s. The slowest
    ''' of the troops selected in cb2 sets the speed, found by the same name lookup and minimum
    ''' search as Button1's lb1 branch.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim stufe, langsam, entfernung, dauer As Double
        Dim i As Short
        Dim auswahl() As Object
        Dim tempi() As Object
        Dim eintrag, Tempo As Short
        dauer = Val(txtz3h.Text) + (Val(txtz3m.Text) / 60) + (Val(txtz3s.Text) / 3600)
        entfernung = Wegrechner(Val(txta1.Text), Val(txtb1.Text), Val(txta2.Text), Val(txtb2.Text))
        ReDim Preserve auswahl(cb2.SelectedItems.Count)
        cb2.SelectedItems.CopyTo(auswahl, 0)
        If CB3.SelectedIndex = 2 Then
            For i = 0 To cb2.SelectedItems.Count
                For eintrag = 0 To 20
                    If auswahl(i) = truzeit(eintrag).Name Then
                        ReDim Preserve tempi(i)
                        tempi(i) = truzeit(eintrag).Felder
                    End If
                Next
            Next
        ElseIf CB3.SelectedIndex = 1 Then
            For i = 0 To cb2.SelectedItems.Count
                For eintrag = 21 To 40
                    If auswahl(i) = truzeit(eintrag).Name Then
                        ReDim Preserve tempi(i)
                        tempi(i) = truzeit(eintrag).Felder
                    End If
                Next
            Next
        ElseIf CB3.SelectedIndex = 0 Then
            For i = 0 To cb2.SelectedItems.Count
                For eintrag = 41 To 60
                    If auswahl(i) = truzeit(eintrag).Name Then
                        ReDim Preserve tempi(i)
                        tempi(i) = truzeit(eintrag).Felder
                    End If
                Next
            Next
        End If
        ' Finds the smallest positive Felder value below 100; if none qualifies, Tempo stays 100.
        Tempo = 100
        For i = 0 To cb2.SelectedItems.Count
            If tempi(i) < Tempo And tempi(i) > 0 Then
                langsam = i
                Tempo = tempi(i)
            End If
        Next
        If ChbS.Checked Then Tempo *= 2
        ' Button1's formula solved for the level: stufe = 10(entfernung - T*dauer) / (T*dauer - 30).
        ' Example: entfernung = 50, T = 6, dauer = 7.222 h gives stufe = 5. When T*dauer equals 30
        ' the denominator is zero.
        stufe = (-10 * entfernung + Tempo * dauer * 10) / (30 - Tempo * dauer)
        ' The level is only rounded for the message; unlike Button5 there is no check that it is a
        ' whole number or lies between 0 and 20.
        berichtText = "Vermutlich hatte der Angreifer einen Turnierplatz Level " & Math.Round(stufe) & "." & vbCrLf & "Sollten Sie sich auf einem Speed-Server befinden oder ihr gegner ein Artefakt besitzen, kann der Turnierplatz auch halb so groß sein."
        Dim R As New bericht
        R.ShowDialog()
    End Sub

    ''' <summary>
    ''' Narrows down the level from up to four attacks. For each checked attack (chb1–chb4, with
    ''' times from txt4–txt7), every troop in the block chosen by cb4 is tried with the level
    ''' formula, and plausible levels are listed and stored. The per-attack results are then
    ''' intersected stage by stage. cb4 maps the other way round from CB3: index 0 takes entries
    ''' 0–20 and index 2 takes 41–60.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim entfernung, dauer1, stufe As Double
        Dim liste As String
        Dim anzahl1, anzahl12, anzahl2, anzahl3, anzahl4, anzahl123, anzahl1234 As Short
        Dim stufen1(), stufen2(), stufen4(), stufen3(), eintrag As Short
        Dim letzte, eu, ergebnis As Short
        Dim gemeinsam12(), gemeinsam123(), gemeinsam1234(), a As Short
        Dim dauer2, dauer3, dauer4 As Double
        ' Cleared first because the report is built only by appending throughout the method.
        berichtText = ""
        ' The Finally block opens the bericht dialog on every exit path: after the early Exit Sub
        ' calls that follow a MsgBox, and after an exception. The dialog then shows whatever
        ' berichtText holds at that point.
        Try
            If cb4.Text = "feindliches Volk" Then
                MsgBox("Bitte wählen Sie ein feindliches VOlk aus!")
                Exit Sub
            End If
            If chb1.Checked = False And chb2.Checked = False And chb3.Checked = False And chb4.Checked = False Then
                MsgBox("Sie müssen schon angegriffen werden, um einen Turnierplatz erraten zu können!")
                Exit Sub
            End If
            entfernung = Wegrechner(Val(txta1.Text), Val(txtb1.Text), Val(txta2.Text), Val(txtb2.Text))
            If chb1.Checked Then
                dauer1 = Val(txt4h.Text) + Val(txt4m.Text) / 60 + Val(txt4s.Text) / 3600
                If cb4.SelectedIndex = 0 Then
                    For eintrag = 0 To 20
                        ' Example: entfernung 50 and dauer1 7.222 h give exactly 5 for Felder 6,
                        ' kept as level 5, while Felder 5 gives about 22.7 and is dropped. A
                        ' result of 4.95 is kept as 5, but 4.9 is not. When Felder times dauer1 is
                        ' exactly 30 the division yields an infinite or NaN value, which fails the
                        ' range test.
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer1 * 10) / (30 - truzeit(eintrag).Felder * dauer1)
                        ' Only results between 0 and 20 are kept. Each kept level is added to that
                        ' attack's own array: stufen1, stufen2, stufen3 or stufen4.
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen1(anzahl1)
                            stufen1(anzahl1) = Math.Round(stufe)
                            anzahl1 += 1
                        End If
                    Next
                ElseIf cb4.SelectedIndex = 1 Then
                    For eintrag = 21 To 40
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer1 * 10) / (30 - truzeit(eintrag).Felder * dauer1)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen1(anzahl1)
                            stufen1(anzahl1) = Math.Round(stufe)
                            anzahl1 += 1
                        End If
                    Next
                ElseIf cb4.SelectedIndex = 2 Then
                    For eintrag = 41 To 60
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer1 * 10) / (30 - truzeit(eintrag).Felder * dauer1)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen1(anzahl1)
                            stufen1(anzahl1) = Math.Round(stufe)
                            anzahl1 += 1
                        End If
                    Next
                End If
                ' liste is reset after each attack, so each section lists only its own candidates.
                berichtText &= "Der erste Angriff fördert folgende Möglichkeiten (auswertung am ende!): " & vbCrLf & liste
                liste = ""
            End If
            ' Attacks 2 to 4 repeat the same search with their own time fields and arrays. An
            ' unchecked attack leaves its count at 0, which later skips the intersection stage
            ' that depends on it.
            If chb2.Checked Then
                dauer2 = Val(txt5h.Text) + Val(txt5m.Text) / 60 + Val(txt5s.Text) / 3600
                If cb4.SelectedIndex = 0 Then
                    For eintrag = 0 To 20
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer2 * 10) / (30 - truzeit(eintrag).Felder * dauer2)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen2(anzahl2)
                            stufen2(anzahl2) = Math.Round(stufe)
                            anzahl2 += 1
                        End If
                    Next
                ElseIf cb4.SelectedIndex = 1 Then
                    For eintrag = 21 To 40
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer2 * 10) / (30 - truzeit(eintrag).Felder * dauer2)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen2(anzahl2)
                            stufen2(anzahl2) = Math.Round(stufe)
                            anzahl2 += 1
                        End If
                    Next
                ElseIf cb4.SelectedIndex = 2 Then
                    For eintrag = 41 To 60
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer2 * 10) / (30 - truzeit(eintrag).Felder * dauer2)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen2(anzahl2)
                            stufen2(anzahl2) = Math.Round(stufe)
                            anzahl2 += 1
                        End If
                    Next
                End If
                berichtText &= vbCrLf & vbCrLf & "Der zweite Angriff fördert folgende Möglichkeiten: " & vbCrLf & liste
                liste = ""
            End If
            If chb3.Checked Then
                dauer3 = Val(txt6h.Text) + Val(txt6m.Text) / 60 + Val(txt6s.Text) / 3600
                If cb4.SelectedIndex = 0 Then
                    For eintrag = 0 To 20
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer3 * 10) / (30 - truzeit(eintrag).Felder * dauer3)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen3(anzahl3)
                            stufen3(anzahl3) = Math.Round(stufe)
                            anzahl3 += 1
                        End If
                    Next
                ElseIf cb4.SelectedIndex = 1 Then
                    For eintrag = 21 To 40
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer3 * 10) / (30 - truzeit(eintrag).Felder * dauer3)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen3(anzahl3)
                            stufen3(anzahl3) = Math.Round(stufe)
                            anzahl3 += 1
                        End If
                    Next
                ElseIf cb4.SelectedIndex = 2 Then
                    For eintrag = 41 To 60
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer3 * 10) / (30 - truzeit(eintrag).Felder * dauer3)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen3(anzahl3)
                            stufen3(anzahl3) = Math.Round(stufe)
                            anzahl3 += 1
                        End If
                    Next
                End If
                berichtText &= vbCrLf & vbCrLf & "Der dritte Angriff fördert folgende Möglichkeiten: " & liste
                liste = ""
            End If
            If chb4.Checked Then
                dauer4 = Val(txt7h.Text) + Val(txt7m.Text) / 60 + Val(txt7s.Text) / 3600
                If cb4.SelectedIndex = 0 Then
                    For eintrag = 0 To 20
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer4 * 10) / (30 - truzeit(eintrag).Felder * dauer4)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen4(anzahl4)
                            stufen4(anzahl4) = Math.Round(stufe)
                            anzahl4 += 1
                        End If
                    Next
                ElseIf cb4.SelectedIndex = 1 Then
                    For eintrag = 21 To 40
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer4 * 10) / (30 - truzeit(eintrag).Felder * dauer4)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen4(anzahl4)
                            stufen4(anzahl4) = Math.Round(stufe)
                            anzahl4 += 1
                        End If
                    Next
                ElseIf cb4.SelectedIndex = 2 Then
                    For eintrag = 41 To 60
                        stufe = (-10 * entfernung + truzeit(eintrag).Felder * dauer4 * 10) / (30 - truzeit(eintrag).Felder * dauer4)
                        If Math.Abs(stufe - Math.Round(stufe)) < 0.08 And stufe <= 20 And stufe >= 0 Then
                            liste = liste & vbCrLf & "Es könnte bei " & truzeit(eintrag).Name & " ein Turnierplatz lv " & Math.Round(stufe) & " sein."
                            ReDim Preserve stufen4(anzahl4)
                            stufen4(anzahl4) = Math.Round(stufe)
                            anzahl4 += 1
                        End If
                    Next
                End If
                berichtText &= vbCrLf & vbCrLf & "Der vierte Angriff fördert folgende Möglichkeiten: " & liste
                liste = ""
            End If
            ' Attack 1 is the base of the intersection chain, so the method stops if it found
            ' nothing; Finally still opens the report with the sections gathered so far.
            If anzahl1 = 0 Then
                MsgBox("Haben Sie einen Angriff ins erste Feld eingesetzt?")
                Exit Sub
            End If
            ' Levels common to attacks 1 and 2 go into gemeinsam12. The next stage matches
            ' gemeinsam12 against attack 3 into gemeinsam123, and the last stage matches
            ' gemeinsam123 against attack 4.
            If Not anzahl1 = 0 And Not anzahl2 = 0 Then
                ' letzte holds the last level matched in this stage. Each equal pair adds one
                ' entry, so a level that several troops produced appears more than once in
                ' gemeinsam12.
                letzte = 0
                For eu = 0 To anzahl1 - 1
                    For a = 0 To anzahl2 - 1
                        If stufen1(eu) = stufen2(a) Then
                            ReDim Preserve gemeinsam12(anzahl12)
                            gemeinsam12(anzahl12) = stufen1(eu)
                            anzahl12 += 1
                            letzte = stufen1(eu)
                        End If
                    Next
                Next
                ' ergebnis takes the last common level found. A common level of 0 looks the same as
                ' no match, so it never replaces ergebnis.
                If Not letzte = 0 Then ergebnis = letzte
            End If
            ' This stage reads gemeinsam12, so it finds nothing unless attacks 1 and 2 already
            ' shared a level.
            If Not anzahl2 = 0 And Not anzahl3 = 0 Then
                letzte = 0
                For eu = 0 To anzahl12 - 1
                    For a = 0 To anzahl3 - 1
                        If gemeinsam12(eu) = stufen3(a) Then
                            ReDim Preserve gemeinsam123(anzahl123)
                            gemeinsam123(anzahl123) = gemeinsam12(eu)
                            anzahl123 += 1
                            letzte = gemeinsam12(eu)
                        End If
                    Next
                Next
                If Not letzte = 0 Then ergebnis = letzte
            End If
            ' This stage is gated on anzahl3 and anzahl4 but loops over gemeinsam123, so a level
            ' matches here only if it already survived attacks 1 to 3.
            If Not anzahl3 = 0 And Not anzahl4 = 0 Then
                letzte = 0
                For eu = 0 To anzahl123 - 1
                    For a = 0 To anzahl4 - 1
                        If gemeinsam123(eu) = stufen4(a) Then
                            ReDim Preserve gemeinsam1234(anzahl123)
                            gemeinsam1234(anzahl123) = gemeinsam123(eu)
                            anzahl1234 += 1
                            letzte = gemeinsam123(eu)
                        End If
                    Next
                Next
                If Not letzte = 0 Then ergebnis = letzte
            End If
            ' ergebnis is the last common level from the deepest stage that matched a nonzero
            ' level, or 0 if none did. Example: attack 1 gives {3, 5}, attack 2 gives {5, 7} and
            ' attack 3 gives {3}; stage one sets 5, stage two finds nothing, so 5 is reported.
            berichtText &= vbCrLf & vbCrLf & "Auswertung:"
            berichtText = berichtText & vbCrLf & vbCrLf & "vermutlich ist es ein Turnierplatz lv " & ergebnis & vbCrLf
            berichtText &= vbCrLf & "Wenn kein Turnierplatz mit Sicherheit angegeben werden konnte, stammen die Truppen vermutlich nicht aus dem selben Dorf oder der angreifer hatte ein Speed-artefakt"
        Catch ex As Exception
            ' Any exception shows its full text in a message box; the Finally block then still
            ' opens the report.
            MsgBox(ex.ToString)
        Finally
            Dim R As New bericht
            R.ShowDialog()
        End Try
    End Sub
End Class
