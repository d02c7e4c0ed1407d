Module TruppentoolTests
    Function Öffne() As Truppentool
        Start().Button3.PerformClick()
        Return Offen(Of Truppentool)()
    End Function

    ''' <summary>
    ''' Fills truppedit: name, sitters, ally password, personal password, tribe and the ten
    ''' troop counts.
    ''' </summary>
    Sub Fülle(ByVal e As truppedit, ByVal name As String, ByVal sitter As String, ByVal ally As String, ByVal passwort As String, ByVal volk As String, ByVal ParamArray zahlen() As Integer)
        e.TextBox1.Text = name
        e.TextBox2.Text = sitter
        e.TextBox3.Text = ally
        e.TextBox14.Text = passwort
        e.ComboBox1.SelectedItem = volk
        Dim felder() As TextBox = {e.TextBox4, e.TextBox5, e.TextBox6, e.TextBox7, e.TextBox8, e.TextBox9, e.TextBox10, e.TextBox11, e.TextBox12, e.TextBox13}
        For i As Integer = 0 To 9
            felder(i).Text = If(i < zahlen.Length, zahlen(i), 0)
        Next
    End Sub

    ''' <summary>
    ''' Opens truppedit from Truppentool and runs tun in it; antworten answer the dialogs that
    ''' follow.
    ''' </summary>
    Sub Editiere(ByVal t As Truppentool, ByVal tun As Action(Of truppedit), ByVal ParamArray antworten() As KeyValuePair(Of Func(Of Form, Boolean), Action(Of Form)))
        Erwarte(Bei(Of truppedit)(Sub(e)
                                      tun(e)
                                      If e.Visible Then e.Close()
                                  End Sub))
        Erwarte(antworten)
        t.Button2.PerformClick()
    End Sub

    Function Laden(ByVal t As Truppentool, ByVal ally As String) As String
        Erwarte(Eingabe(ally))
        t.Button1.PerformClick()
        Return String.Join("|", t.ListBox1.Items.Cast(Of String)().Select(Function(s) s.Trim()))
    End Function

    ''' <summary>
    ''' Two entries through "Neu": Asterix (alliance gallien, 100 Phalanx, 20 Schwertkämpfer) and
    ''' Cäsar (alliance rom, 500 Legionäre).
    ''' </summary>
    Function ZweiEinträge() As Truppentool
        Dim t As Truppentool = Öffne()
        Editiere(t, Sub(e)
                        Fülle(e, "Asterix", "Obelix", "gallien", "hinkelstein", "Gallier", 100, 20)
                        e.Button5.PerformClick()
                    End Sub, Meldung(), Meldung("Yes"))
        Editiere(t, Sub(e)
                        Fülle(e, "Cäsar", "Brutus", "rom", "imperium", "Römer", 500)
                        e.Button5.PerformClick()
                    End Sub, Meldung("Yes"))
        Return t
    End Function

    ''' <summary>
    ''' E1: the first "Neu" creates TRP.car, the second adds to it, a name that exists is refused.
    ''' </summary>
    Public Sub Neu_legt_die_Liste_an_und_ergänzt_sie()
        Dim t As Truppentool = ZweiEinträge()
        Gleich(2, IO.File.ReadAllLines("TRP.car").Length)
        Editiere(t, Sub(e)
                        Fülle(e, "Cäsar", "", "rom", "anders", "Römer")
                        e.Button5.PerformClick()
                    End Sub, Meldung())
        Gleich("keine Datenbank vorhanden!|Wollen sie eine neue erstellen?|Wollen Sie einen neuen Eintrag anlegen?|Name existiert bereits!", String.Join("|", Meldungen))
        Gleich(2, IO.File.ReadAllLines("TRP.car").Length)
    End Sub

    ''' <summary>
    ''' T1: after a new start, "laden" lists only the entries of the alliance password given,
    ''' with troops, sitters and the time of the last change.
    ''' </summary>
    Public Sub Laden_zeigt_nur_die_eigene_Allianz()
        ZweiEinträge().Close()
        eintragsanzahl = 0
        Dim t As Truppentool = Öffne()
        Gleich("Asterix", Laden(t, "gallien"))
        Enthält(t.ListBox2.Items(0), "100 Phalanx, 20 Schwertkämpfer, 0 Späher")
        Gleich("Obelix", t.ListBox3.Items(0).Trim())
        Enthält(t.ListBox4.Items(0), Now.Date & " ")
        Gleich("Cäsar", Laden(t, "rom"))
        Enthält(t.ListBox2.Items(0), "500 Legionäre")
        Gleich("", Laden(t, "falsch"))
    End Sub

    ''' <summary>
    ''' E2: name and personal password fill the fields; a wrong password or an unknown name
    ''' give the code's messages.
    ''' </summary>
    Public Sub Laden_füllt_die_Felder()
        Dim t As Truppentool = ZweiEinträge()
        Dim felder As String = Nothing
        Editiere(t, Sub(e)
                        e.Button3.PerformClick()
                        felder = String.Join("|", e.TextBox1.Text, e.TextBox2.Text, e.TextBox3.Text, e.ComboBox1.Text, e.TextBox4.Text, e.TextBox5.Text, e.TextBox14.Text)
                        e.Button3.PerformClick()
                        e.Button3.PerformClick()
                    End Sub, Eingabe("Asterix"), Eingabe("hinkelstein"), Eingabe("Asterix"), Eingabe("falsch"), Meldung(), Eingabe("Troubadix"), Eingabe("x"), Meldung())
        Gleich("Asterix|Obelix|gallien|Gallier|100|20|hinkelstein", felder)
        Gleich("falsches Passwort|Spieler existiert nicht!", String.Join("|", Meldungen.Skip(3)))
    End Sub

    ''' <summary>
    ''' E3: "Speichern" refuses an empty name and a wrong old password, then overwrites the entry
    ''' after the right one, also with no tribe chosen.
    ''' </summary>
    Public Sub Speichern_überschreibt_nach_dem_alten_Passwort()
        Dim t As Truppentool = ZweiEinträge()
        Editiere(t, Sub(e)
                        Fülle(e, "", "", "gallien", "neu", "Gallier")
                        e.Button1.PerformClick()
                        Fülle(e, "Asterix", "Obelix", "gallien", "neu", "Gallier", 7)
                        e.Button1.PerformClick()
                    End Sub, Meldung(), Meldung("Yes"), Eingabe("falsch"), Meldung())
        Editiere(t, Sub(e)
                        Fülle(e, "Asterix", "Obelix", "gallien", "neu", "Gallier", 7)
                        e.Button1.PerformClick()
                    End Sub, Meldung("Yes"), Eingabe("hinkelstein"))
        Gleich("Sie haben keinen Namen angegeben!|falsches Passwort!", String.Join("|", Meldungen.Skip(3).Where(Function(m) Not m.StartsWith("Wollen"))))
        Gleich("Asterix", IO.File.ReadAllText("han").Trim())
        Editiere(t, Sub(e)
                        Fülle(e, "Cäsar", "Brutus", "rom", "imperium", Nothing, 400)
                        e.Button1.PerformClick()
                    End Sub, Meldung("Yes"), Eingabe("imperium"))
        t.Close()
        eintragsanzahl = 0
        t = Öffne()
        Laden(t, "gallien")
        Enthält(t.ListBox2.Items(0), "7 Phalanx, 0 Schwertkämpfer")
        Gleich("Cäsar", Laden(t, "rom"))
    End Sub

    ''' <summary>
    ''' E4: "löschen" removes an entry after its personal password; "Neu" after it adds to the
    ''' rest. Deleting every entry leaves an empty list.
    ''' </summary>
    Public Sub Löschen_entfernt_einen_Eintrag()
        Dim t As Truppentool = ZweiEinträge()
        Editiere(t, Sub(e) e.Button4.PerformClick(), Eingabe("Asterix"), Eingabe("hinkelstein"))
        Gleich(1, IO.File.ReadAllLines("TRP.car").Length)
        Gleich("", Laden(t, "gallien"))
        Gleich("Cäsar", Laden(t, "rom"))
        Editiere(t, Sub(e)
                        Fülle(e, "Idefix", "", "gallien", "knochen", "Gallier")
                        e.Button5.PerformClick()
                    End Sub, Meldung("Yes"))
        Gleich("Idefix", Laden(t, "gallien"))
        Gleich("Cäsar", Laden(t, "rom"))
        Editiere(t, Sub(e)
                        e.Button4.PerformClick()
                        e.Button4.PerformClick()
                    End Sub, Eingabe("Idefix"), Eingabe("knochen"), Eingabe("Cäsar"), Eingabe("imperium"))
        Gleich("", IO.File.ReadAllText("TRP.car"))
    End Sub

    ''' <summary>
    ''' T3 without a local list: the served list becomes the list, loaded in the window, and
    ''' "Neu" adds to it.
    ''' </summary>
    Public Sub Aktualisieren_lädt_die_Liste_herunter()
        Dim t As Truppentool = Öffne()
        Erwarte(Meldung("Yes"), Meldung())
        t.Button3.PerformClick()
        Gleich("Liste wurde heruntergeladen.", Meldungen(1))
        Gleich(New Net.WebClient().DownloadString("http://trp-sync.example/TRP.car"), IO.File.ReadAllText("TRP.car"))
        Gleich("Asterix|Majestix", Laden(t, "gallien"))
        Editiere(t, Sub(e)
                        Fülle(e, "Troubadix", "", "gallien", "lied", "Gallier", 3)
                        e.Button5.PerformClick()
                    End Sub, Meldung("Yes"))
        Gleich(4, IO.File.ReadAllLines("TRP.car").Length)
    End Sub

    ''' <summary>
    ''' T3 with a local list and a local change: TRP.car holds the served entries and the new
    ''' local one. The upload after it (h.bat for Windows' ftp client) cannot start under Mono.
    ''' Once the local entry is deleted again, the next merge leaves it out, also when the served
    ''' list holds nothing else.
    ''' </summary>
    Public Sub Aktualisieren_führt_die_lokale_Änderung_ein()
        Dim t As Truppentool = Öffne()
        Editiere(t, Sub(e)
                        Fülle(e, "Troubadix", "", "gallien", "lied", "Gallier", 3)
                        e.Button5.PerformClick()
                    End Sub, Meldung(), Meldung("Yes"))
        Erwarte(Meldung("Yes"))
        Try
            t.Button3.PerformClick()
        Catch ex As System.ComponentModel.Win32Exception
        End Try
        Gleich(4, IO.File.ReadAllLines("TRP.car").Length)
        t.Close()
        eintragsanzahl = 0
        t = Öffne()
        Gleich("Asterix|Majestix|Troubadix", Laden(t, "gallien"))
        Enthält(t.ListBox2.Items(2), "3 Phalanx")
        Gleich("Cäsar", Laden(t, "rom"))
        Dim eintrag As String = IO.File.ReadAllLines("TRP.car")(3)
        Editiere(t, Sub(e) e.Button4.PerformClick(), Eingabe("Troubadix"), Eingabe("lied"))
        Erwarte(Meldung("Yes"))
        Try
            t.Button3.PerformClick()
        Catch ex As System.ComponentModel.Win32Exception
        End Try
        Gleich(3, IO.File.ReadAllLines("TRP.car").Length)
        Gleich("Asterix|Majestix", Laden(t, "gallien"))
        Dim online As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/trp-sync/www/TRP.car")
        Dim liste() As Byte = IO.File.ReadAllBytes(online)
        Try
            IO.File.WriteAllText(online, eintrag)
            Erwarte(Meldung("Yes"))
            Try
                t.Button3.PerformClick()
            Catch ex As System.ComponentModel.Win32Exception
            End Try
        Finally
            IO.File.WriteAllBytes(online, liste)
        End Try
        Gleich("", IO.File.ReadAllText("TRP.car"))
    End Sub
    ''' <summary>
    ''' E5: the Germane tribe puts Icons/11.gif to Icons/20.gif on Label4 to Label13.
    ''' </summary>
    Public Sub Volkswahl_zeigt_die_Einheitenbilder()
        UnterscheidbareBilder()
        Dim breiten As String = Nothing
        Editiere(Öffne(), Sub(e)
                              e.ComboBox1.SelectedIndex = 1
                              breiten = String.Join(",", {e.Label4, e.Label5, e.Label6, e.Label7, e.Label8, e.Label9, e.Label10, e.Label11, e.Label12, e.Label13}.Select(Function(l) l.Image.Width))
                          End Sub)
        Gleich("11,12,13,14,15,16,17,18,19,20", breiten)
    End Sub
End Module
