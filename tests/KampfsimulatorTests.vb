''' <summary>
''' Tests of the battle simulator window reached through the start form's first button. Öffne opens
''' it; Setze writes values into fields found by Feld; Kampf queues the answer to the bericht
''' dialog, presses the fight button and returns the captured report. Tribes are picked through
''' ComboBox indexes in the order Römer, Germanen, Gallier, as K1 checks against römer, germane and
''' gallier. Fields keep their values between fights, so a test changes only what it means to vary.
''' </summary>
Module KampfsimulatorTests
    Function Öffne() As Kampfsimulator
        Start().Button1.PerformClick()
        Return Offen(Of Kampfsimulator)()
    End Function

    ''' <summary>
    ''' Matches the name ignoring case, so "TXTV2" and "txtA1" both work. Only the form's direct
    ''' children are searched, and an unknown name throws from First, failing the test.
    ''' </summary>
    Function Feld(ByVal f As Form, ByVal name As String) As Control
        Return f.Controls.Cast(Of Control)().First(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' paare holds name, value pairs in turn. An empty string clears a field, which takes that
    ''' field out of the next fight.
    ''' </summary>
    Sub Setze(ByVal f As Form, ByVal ParamArray paare() As Object)
        For i As Integer = 0 To paare.Length - 1 Step 2
            Feld(f, paare(i)).Text = CStr(paare(i + 1))
        Next
    End Sub

    Function Kampf(ByVal ks As Kampfsimulator) As String
        ' The answer must be queued before the click, because the report opens during
        ' PerformClick. Last returns this fight's report even after earlier fights in the same
        ' test.
        Erwarte(Bericht())
        ks.Button1.PerformClick()
        Return Berichte.Last()
    End Function

    ''' <summary>
    ''' K1: each tribe in each panel puts Icons/n.gif (told apart here by their widths) and the
    ''' unit names on the panel's ten labels in slot order.
    ''' </summary>
    Public Sub Volkswahl_setzt_Bilder_und_Namen_jedes_Feldes()
        UnterscheidbareBilder()
        Dim ks As Kampfsimulator = Öffne()
        Dim boxen() As ComboBox = {ks.ComboBox1, ks.ComboBox2, ks.ComboBox3, ks.ComboBox4}
        ' Label number of the first slot in each of the four panels, so panel 3 uses Label30 to
        ' Label39.
        Dim erstes() As Integer = {1, 11, 30, 43}
        Dim völker()() As Truppe = {römer, germane, gallier}
        For p As Integer = 0 To 3
            For volk As Integer = 0 To 2
                boxen(p).SelectedIndex = volk
                For slot As Integer = 0 To 9
                    Dim l As Label = Feld(ks, "Label" & (erstes(p) + slot))
                    ' Example: panel 2 (p = 1), Germanen (volk = 1), slot 0 gives Label11 and an
                    ' expected width of 1·10 + 0 + 1 = 11, so Icons/11.gif.
                    Gleich(volk * 10 + slot + 1, l.Image.Width, l.Name)
                    Gleich(völker(volk)(slot).Name, ks.ToolTip1.GetToolTip(l), l.Name)
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' K3: ten scouts against ten expected.
    ''' </summary>
    Public Sub Späherkampf_berichtet()
        Dim ks As Kampfsimulator = Öffne()
        ' Two InputBoxes come first, then the report, in the order they open.
        Erwarte(Eingabe("10"), Eingabe("10"), Bericht())
        ks.Button2.PerformClick()
        Enthält(Berichte(0), "Sie verlieren 4 Späher.")
        Enthält(Berichte(0), "kehren 6 zurück")
        Enthält(Berichte(0), "minimal 7 Spähern")
    End Sub

    ''' <summary>
    ''' K4, K5: Katta opens, reports for 14 catapults against level 10 and refuses without a
    ''' target level.
    ''' </summary>
    Public Sub Katapulte_berechnet_und_meldet_fehlendes_Ziel()
        Dim ks As Kampfsimulator = Öffne()
        Dim ergebnis As String = Nothing
        Erwarte(Bei(Of Katta)(Sub(k)
                                  k.NUk.Value = 14
                                  k.NUZ.Value = 10
                                  k.Button1.PerformClick()
                                  ' The result is read before NUZ is set to 0. The second click
                                  ' raises the MsgBox queued after this step.
                                  ergebnis = k.Label7.Text & k.Label6.Text
                                  k.NUZ.Value = 0
                                  k.Button1.PerformClick()
                                  k.Button2.PerformClick()
                              End Sub), Meldung())
        ks.Button3.PerformClick()
        Enthält(ergebnis, "Sie zerstören das feindliche Gebäude!")
        Enthält(ergebnis, "Gebäude Stufe 10 zu zerstören")
        Gleich("Sie müssen mindestens Ziel und geschickte Kattapulte eingeben!", Meldungen.Single())
    End Sub

    ''' <summary>
    ''' K2: 100 Legionäre (4000) against 10 Speerkämpfer (350 + 10): x = 0.09 ^ 1.5 = 0.027.
    ''' Cavalry attack meets the defence against cavalry.
    ''' </summary>
    Public Sub Kampf_Angreifer_gewinnt()
        Dim ks As Kampfsimulator = Öffne()
        ks.ComboBox1.SelectedIndex = 0
        ks.ComboBox2.SelectedIndex = 1
        ' 100 Legionäre in the attacker's first slot and 10 Speerkämpfer in the defender's second.
        Setze(ks, "txtA1", 100, "TXTV2", 10)
        Dim text As String = Kampf(ks)
        Enthält(text, "Angriff: 4000")
        Enthält(text, "Verteidigung: 360")
        Enthält(text, "Der Angreifer gewinnt!")
        ' 0.027 · 100 = 2.7, shown as 3.
        Enthält(text, "Verluste Angreifer: 3 0 0")
        Enthält(text, "Verluste Verteidiger: 0 10 0")
        Gleich("3", ks.TXTAV1.Text)
        Gleich("10", ks.TXTVV2.Text)
        ' Clearing txtA1 leaves only the cavalry in slot 5. The defence rises from 360 to 610.
        Setze(ks, "txtA1", "", "txtA5", 10)
        Enthält(Kampf(ks), "Verteidigung: 610")
    End Sub

    ''' <summary>
    ''' 10 Legionäre against 100 Speerkämpfer: the attacker loses all, the defender
    ''' (400 / 3510) ^ 1.5 of his.
    ''' </summary>
    Public Sub Kampf_Angreifer_verliert()
        Dim ks As Kampfsimulator = Öffne()
        ks.ComboBox1.SelectedIndex = 0
        ks.ComboBox2.SelectedIndex = 1
        Setze(ks, "txtA1", 10, "TXTV2", 100)
        Enthält(Kampf(ks), "Der Verteidiger gewinnt!")
        Gleich("10", ks.TXTAV1.Text)
        ' (400 / 3510) ^ 1.5 ≈ 0.0385, and 0.0385 · 100 ≈ 3.85 gives 4.
        Gleich("4", ks.TXTVV2.Text)
    End Sub

    ''' <summary>
    ''' Raid: x = 0.44 ^ 1.5; the winner loses x / (1 + x), the loser 1 / (1 + x).
    ''' </summary>
    Public Sub Raubzug()
        Dim ks As Kampfsimulator = Öffne()
        ks.ComboBox1.SelectedIndex = 0
        ks.ComboBox2.SelectedIndex = 1
        ks.RadioButton2.Checked = True
        Setze(ks, "txtA1", 100, "TXTV2", 50)
        Enthält(Kampf(ks), "Der Angreifer gewinnt!")
        ' x ≈ 0.292. The winner loses 100 · 0.292 / 1.292 ≈ 22.6, shown as 23; the loser loses 50
        ' / 1.292 ≈ 38.7, shown as 39.
        Gleich("23", ks.TXTAV1.Text)
        Gleich("39", ks.TXTVV2.Text)
    End Sub

    ''' <summary>
    ''' 4000 against 3860: the wall, the defender's hero, the population gap and the attacker's
    ''' hero bonus each turn the outcome.
    ''' </summary>
    Public Sub Mauer_Held_und_Einwohner_ändern_den_Ausgang()
        Dim ks As Kampfsimulator = Öffne()
        ks.ComboBox1.SelectedIndex = 0
        ks.ComboBox2.SelectedIndex = 1
        ' 110 · 35 + 10 = 3860 against 4000.
        Setze(ks, "txtA1", 100, "TXTV2", 110)
        Enthält(Kampf(ks), "Der Angreifer gewinnt!")
        Setze(ks, "TXTMauer", 10)
        Enthält(Kampf(ks), "Der Verteidiger gewinnt!")
        ' TXTMauer goes back to 0, so only the population gap acts here.
        Setze(ks, "TXTMauer", 0, "TXTAEW", 1000, "TXTVEW", 100)
        Enthält(Kampf(ks), "Der Verteidiger gewinnt!")
        ' TXTAEW is cleared and TXTVEW stays. The hero counts once CheckBox2 is checked: 3860 +
        ' 200 = 4060.
        Setze(ks, "TXTAEW", "", "TXTDEFFhdeffi", 200)
        ks.CheckBox2.Checked = True
        Enthält(Kampf(ks), "Verteidigung: 4060")
        ks.CheckBox1.Checked = True
        Setze(ks, "TXToffhoffp", 10)
        Enthält(Kampf(ks), "Der Angreifer gewinnt!")
    End Sub

    ''' <summary>
    ''' 100 Phalanx in support 1 count only once CheckBox5 is checked.
    ''' </summary>
    Public Sub Unterstützung_nur_wenn_angekreuzt()
        Dim ks As Kampfsimulator = Öffne()
        ks.ComboBox1.SelectedIndex = 0
        ks.ComboBox2.SelectedIndex = 1
        ks.ComboBox3.SelectedIndex = 2
        ' Support 1 is set to Gallier, and its 100 Phalanx are ignored until CheckBox5 is checked.
        Setze(ks, "txtA1", 100, "TXTV2", 50, "TXTV21", 100)
        Enthält(Kampf(ks), "Der Angreifer gewinnt!")
        Gleich("", ks.TXTVV21.Text)
        ks.CheckBox5.Checked = True
        ' 50 Speerkämpfer give 1760, so the support adds 5760 − 1760 = 4000.
        Enthält(Kampf(ks), "Verteidigung: 5760")
        Gleich("58", ks.TXTVV21.Text)
    End Sub

    ''' <summary>
    ''' Only the defender's tribe is chosen, so the refusal message comes instead of a report.
    ''' </summary>
    Public Sub Kampf_ohne_Volk_meldet()
        Dim ks As Kampfsimulator = Öffne()
        ks.ComboBox2.SelectedIndex = 1
        Erwarte(Meldung())
        ks.Button1.PerformClick()
        Gleich("Bitte wählen Sie das Volk des Angreifers und des Verteidigers aus!", Meldungen.Single())
        Gleich(0, Berichte.Count)
    End Sub
End Module
