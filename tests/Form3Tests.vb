Module Form3Tests
    Function Öffne() As Form3
        Start().Button2.PerformClick()
        Return Offen(Of Form3)()
    End Function

    ''' <summary>
    ''' Fills Dorf's nine fields (name, four productions, four stores) and presses "Hinzufügen".
    ''' </summary>
    Sub Anlegen(ByVal d As Dorf, ByVal ParamArray werte() As Object)
        Dim felder() As TextBox = {d.txt1, d.txt2, d.txt3, d.txt4, d.txt5, d.txt6, d.txt7, d.txt8, d.txt9}
        For i As Integer = 0 To 8
            felder(i).Text = CStr(werte(i))
        Next
        d.Button2.PerformClick()
    End Sub

    Function Liste(ByVal einträge As IEnumerable) As String
        Return String.Join("|", einträge.Cast(Of Object)())
    End Function

    ''' <summary>
    ''' F1, F3: ten Schwertkämpfer (Gallier) for a village added through "Dörfer verwalten"; its
    ''' grain is already in surplus, and the tip gives the 9 hours until the wood is covered.
    ''' </summary>
    Public Sub Truppenbericht_für_ein_neues_Dorf()
        Dim f3 As Form3 = Öffne()
        f3.RadioButton1.Checked = True
        Erwarte(Bei(Of Dorf)(Sub(d)
                                 Anlegen(d, "Hauptdorf", 100, 100, 100, 100, 500, 500, 500, 700)
                                 Anlegen(d, "Nebendorf", 200, 150, 100, 50, 1000, 800, 525, 400)
                                 d.Close()
                             End Sub))
        f3.Button2.PerformClick()
        Gleich("Hauptdorf|Nebendorf", Liste(f3.ComboBox2.Items))
        f3.RadioButton5.Checked = True
        Gleich("Phalanx|Schwertkämpfer", Liste(f3.ComboBox1.Items).Substring(0, 22))
        f3.ComboBox1.SelectedIndex = 1
        f3.NumericUpDown1.Value = 10
        Erwarte(Bericht())
        f3.Button1.PerformClick()
        Enthält(Berichte(0), "Sie benötigen 1400 Holz, 1500 Lehm, 1850 Eisen und 600 Getreide.")
        Enthält(Berichte(0), "nur noch 900 Holz, 1000 Lehm, 1350 Eisen und -100 Getreide.")
        Enthält(Berichte(0), "in 9 Stunden, also in 9:0:0")
        f3.RadioButton4.Checked = True
        f3.ComboBox1.SelectedItem = "Paladin"
        f3.ComboBox2.SelectedIndex = 1
        Erwarte(Bericht())
        f3.Button1.PerformClick()
        Enthält(Berichte(1), "23.75 Stunden brauchen")
        Enthält(Berichte(1), "( 0 Tage und 23.75 Stunden)")
    End Sub

    ''' <summary>
    ''' F2: Hauptgebäude level 3 (factor 1.28 per level) and Holzfäller level 2 (1.67), rounded
    ''' to 5. Clay and grain are in surplus for level 3; the tip gives the half hour until the iron is covered.
    ''' </summary>
    Public Sub Gebäudebericht_für_ein_neues_Dorf()
        Dim f3 As Form3 = Öffne()
        Erwarte(Bei(Of Dorf)(Sub(d)
                                 Anlegen(d, "Hauptdorf", 100, 100, 100, 100, 50, 500, 50, 50)
                                 d.Close()
                             End Sub))
        f3.Button3.PerformClick()
        Gleich("Hauptdorf", Liste(f3.ComboBox4.Items))
        f3.ComboBox3.SelectedItem = "Hauptgebäude"
        f3.NumericUpDown2.Value = 3
        Erwarte(Bericht())
        f3.Button1.PerformClick()
        Enthält(Berichte(0), "Sie benötigen 115 Holz, 65 Lehm, 100 Eisen und 35 Getreide.")
        Enthält(Berichte(0), "in 0.5 Stunden, also in 0:30:0")
        f3.ComboBox3.SelectedItem = "Holzfäller"
        f3.NumericUpDown2.Value = 2
        Erwarte(Bericht())
        f3.Button1.PerformClick()
        Enthält(Berichte(1), "Sie benötigen 65 Holz, 165 Lehm, 85 Eisen und 100 Getreide.")
    End Sub

    ''' <summary>
    ''' D1: two villages are added and one changed after Yes; after a new start Form3 and Dorf
    ''' list them again, the change kept; deleting one after adding two more leaves the other three.
    ''' </summary>
    Public Sub Dörfer_bleiben_gespeichert_und_lassen_sich_ändern_und_löschen()
        Dim f3 As Form3 = Öffne()
        Dim geändert As String = Nothing
        Erwarte(Bei(Of Dorf)(Sub(d)
                                 Anlegen(d, "Nord", 10, 20, 30, 40, 100, 200, 300, 400)
                                 Anlegen(d, "Süd", 1, 2, 3, 4, 5, 6, 7, 8)
                                 d.ListBox1.SelectedIndex = 1
                                 d.txt2.Text = "9"
                                 d.Button1.PerformClick()
                                 geändert = Liste(d.ListBox1.Items)
                                 d.Close()
                             End Sub), Meldung("Yes"))
        f3.Button2.PerformClick()
        Gleich("Nord|Süd", geändert)
        Gleich("Nord|Süd", Liste(f3.ComboBox2.Items))
        f3.Close()

        f3 = Öffne()
        Gleich("Nord|Süd", Liste(f3.ComboBox4.Items))
        Dim vorher As String = Nothing, felder As String = Nothing, nachher As String = Nothing
        Erwarte(Bei(Of Dorf)(Sub(d)
                                 vorher = Liste(d.ListBox1.Items)
                                 d.ListBox1.SelectedIndex = 1
                                 felder = Liste({d.txt1.Text, d.txt2.Text, d.txt5.Text, d.txt6.Text, d.txt9.Text})
                                 Anlegen(d, "Ost", 1, 2, 3, 4, 5, 6, 7, 8)
                                 Anlegen(d, "West", 1, 2, 3, 4, 5, 6, 7, 8)
                                 d.ListBox1.SelectedIndex = 0
                                 d.Button3.PerformClick()
                                 nachher = Liste(d.ListBox1.Items)
                                 d.Close()
                             End Sub))
        f3.Button3.PerformClick()
        Gleich("Nord|Süd", vorher)
        Gleich("Süd|9|4|5|8", felder)
        Gleich("Süd|Ost|West", nachher)
        Gleich("Süd|Ost|West", Liste(f3.ComboBox4.Items))
    End Sub

    ''' <summary>
    ''' A village refused for a non-numeric value stays out of the list, also after a delete.
    ''' </summary>
    Public Sub Dorf_meldet_leere_und_falsche_Felder()
        Dim f3 As Form3 = Öffne()
        Dim nachher As String = Nothing
        Erwarte(Bei(Of Dorf)(Sub(d)
                                 d.txt1.Text = "Nord"
                                 d.Button2.PerformClick()
                                 Anlegen(d, "Nord", 10, "viel", 30, 40, 100, 200, 300, 400)
                                 Anlegen(d, "Nord", 1, 2, 3, 4, 5, 6, 7, 8)
                                 Anlegen(d, "Süd", 1, 2, 3, 4, 5, 6, 7, 8)
                                 Anlegen(d, "West", 1, 2, 3, 4, 5, 6, 7, 8)
                                 Anlegen(d, "Geist", 1, 2, 3, 4, 5, 6, 7, "fünf")
                                 d.ListBox1.SelectedIndex = 2
                                 d.Button3.PerformClick()
                                 nachher = Liste(d.ListBox1.Items)
                                 d.Close()
                             End Sub), Meldung(), Meldung(), Meldung())
        f3.Button2.PerformClick()
        Gleich("Sie müssen etwas in jedes Textfeld eingeben!", Meldungen(0))
        Gleich("Fehler! Haben Sie auch bei den Werten nur zahlen eingegeben?", Meldungen(1))
        Gleich("Nord|Süd", nachher)
        Gleich("Nord|Süd", Liste(f3.ComboBox2.Items))
    End Sub
End Module
