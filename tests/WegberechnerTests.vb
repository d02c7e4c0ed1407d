Module WegberechnerTests
    ''' <summary>
    ''' The tool from the start form, Römer chosen, from (0|0) to (0|felder).
    ''' </summary>
    Function Öffne(ByVal felder As Integer) As wegberechner
        Start().Button5.PerformClick()
        Dim w As wegberechner = Offen(Of wegberechner)()
        w.CB3.SelectedIndex = 2
        w.txtb2.Text = felder
        Return w
    End Function

    Function Rechne(ByVal knopf As Button) As String
        Erwarte(Bericht())
        knopf.PerformClick()
        Return Berichte.Last()
    End Function

    ''' <summary>
    ''' W1: a Legionär (6 fields per hour) over 30 fields, with the speed option, and over 50
    ''' fields with Turnierplatz level 5: 30 / 6 + 20 / 9 hours. Under 30 fields the Turnierplatz
    ''' changes nothing.
    ''' </summary>
    Public Sub Laufzeit_einer_Truppe()
        Dim w As wegberechner = Öffne(30)
        w.cb1.SelectedItem = "Legionär"
        Enthält(Rechne(w.Button1), "von 30 Feldern mit Legionär soviel Zeit: " & vbCrLf & "5:0:0")
        w.ChbS.Checked = True
        Enthält(Rechne(w.Button1), "2:30:0")
        w.ChbS.Checked = False
        w.txtb2.Text = "50"
        w.chbT.Checked = True
        w.TextBox1.Text = "5"
        Enthält(Rechne(w.Button1), "7:13:20")
        w.cb1.SelectedItem = "Rammbock"
        w.txtb2.Text = "16"
        w.TextBox1.Text = "10"
        Enthält(Rechne(w.Button1), "von 16 Feldern mit Rammbock soviel Zeit: " & vbCrLf & "4:0:0")
    End Sub

    ''' <summary>
    ''' W1: the slowest of Legionär, Equites Imperatoris and Rammbock (4) sets the time, also
    ''' with a Turnierplatz under 30 fields.
    ''' </summary>
    Public Sub Laufzeit_mehrerer_Truppen()
        Dim w As wegberechner = Öffne(30)
        w.Rb2.Checked = True
        For Each name In {"Legionär", "Equites Imperatoris", "Rammbock"}
            w.lb1.SetSelected(w.lb1.Items.IndexOf(name), True)
        Next
        Enthält(Rechne(w.Button1), "mit Rammbock als langsamster Einheit soviel Zeit: " & vbCrLf & "7:30:0")
        w.txtb2.Text = "16"
        w.chbT.Checked = True
        w.TextBox1.Text = "10"
        Enthält(Rechne(w.Button1), "mit Rammbock als langsamster Einheit soviel Zeit: " & vbCrLf & "4:0:0")
    End Sub

    ''' <summary>
    ''' W2: 30 fields in 5 hours is 6 fields per hour.
    ''' </summary>
    Public Sub Was_kommt()
        Dim w As wegberechner = Öffne(30)
        w.txtz1h.Text = "5"
        Dim teile() As String = Rechne(w.Button2).Split({vbCrLf & vbCrLf}, StringSplitOptions.None)
        Enthält(teile(0), vbCrLf & "Legionär" & vbCrLf)
        Enthält(teile(0), "Axtkämpfer")
        Enthält(teile(1), "Theutates Blitz")
        Enthält(teile(2), "Feuerkatapult")
        Gleich(False, teile(0).Contains("Rammbock"), "Rammbock zu langsam")
    End Sub

    ''' <summary>
    ''' W5, W3: Button3 widens the window to the Turnierplatz box; a Legionär that took 7:13:20
    ''' for 50 fields points to level 5.
    ''' </summary>
    Public Sub Turnierplatz_berechnen()
        Dim w As wegberechner = Öffne(50)
        w.Button3.PerformClick()
        Gleich(512, w.Width)
        Gleich(True, w.GroupBox1.Visible)
        w.cb2.SetSelected(0, True)
        w.txtz3h.Text = "7"
        w.txtz3m.Text = "13"
        w.txtz3s.Text = "20"
        Enthält(Rechne(w.Button6), "Turnierplatz Level 5.")
        w.Button3.PerformClick()
        Gleich(304, w.Width)
        Gleich(False, w.GroupBox1.Visible)
    End Sub

    ''' <summary>
    ''' W5, W4: two attacks over 50 fields, 7:13:20 (Legionär) and 6:11:26 (Imperianer), share
    ''' level 5; without an enemy tribe the code says so. Four attacks list only troops within
    ''' 0.08 of a whole level.
    ''' </summary>
    Public Sub Turnierplatz_erraten()
        Dim w As wegberechner = Öffne(50)
        w.Button4.PerformClick()
        Gleich(True, w.GroupBox2.Visible)
        Erwarte(Meldung())
        Rechne(w.Button5)
        Gleich("Bitte wählen Sie ein feindliches VOlk aus!", Meldungen.Single())
        w.cb4.SelectedIndex = 0
        w.chb1.Checked = True
        w.txt4h.Text = "7" : w.txt4m.Text = "13" : w.txt4s.Text = "20"
        w.chb2.Checked = True
        w.txt5h.Text = "6" : w.txt5m.Text = "11" : w.txt5s.Text = "26"
        Dim text As String = Rechne(w.Button5)
        Enthält(text, "Es könnte bei Legionär ein Turnierplatz lv 5 sein.")
        Enthält(text, "Es könnte bei Imperianer ein Turnierplatz lv 5 sein.")
        Enthält(text, "vermutlich ist es ein Turnierplatz lv 5")
        w.txt4h.Text = "9" : w.txt4m.Text = "46" : w.txt4s.Text = "22"
        w.txt5h.Text = "6" : w.txt5m.Text = "30" : w.txt5s.Text = "55"
        w.chb3.Checked = True
        w.txt6h.Text = "2" : w.txt6m.Text = "47" : w.txt6s.Text = "32"
        w.chb4.Checked = True
        w.txt7h.Text = "7" : w.txt7m.Text = "49" : w.txt7s.Text = "05"
        text = Rechne(w.Button5)
        Enthält(text, "Der vierte Angriff fördert folgende Möglichkeiten: " & vbCrLf & "Es könnte bei Prätorianer ein Turnierplatz lv 12 sein.")
        Dim treffer = text.Split({vbCrLf}, StringSplitOptions.None).Where(Function(z) z.StartsWith("Es könnte"))
        Gleich(6, treffer.Count())
        Gleich(True, treffer.All(Function(z) z.EndsWith("lv 12 sein.")), "nur ganze Level")
    End Sub
End Module
