''' <summary>
''' Works out how much Holz, Lehm, Eisen and Getreide a chosen village still lacks, either for a
''' number of units of one troop type or for a building at a chosen level, and how many hours of
''' that village's production would cover the gap. The result is written as German text into
''' berichtText, and then bericht is opened. Village records are read from Dorf.car, with their
''' count taken from the first line of edit.car, and building records from Gebäude.car; this happens
''' on Load and again in laden after the Dorf dialog closes. Every combo box index is used directly
''' as the index into its array (römer, germane, gallier, dörfer, Gebäude). Both calculation
''' branches follow the same steps: negative cost, add stock, hours per resource, slowest and
''' fastest resource, then a midpoint suggestion.
''' </summary>
Public Class Form3

    Public Sub New()
        MyBase.New()

        'Diese Methode wird vom Windows Form-Designer benötigt.
        InitializeComponent()

        'Fügen Sie den Code der InitializeComponent flgenden Konstruktoraufruf hinzu.

    End Sub

    ''' <summary>
    ''' A 3×10 string array (indices 0..2 and 0..9) kept for the form's lifetime.
    ''' </summary>
    Dim Truppen(2, 9) As String
    'truppendetails.....
    Dim zähler As Int16

    Private Sub Form3_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing this form shows startfenster again.
        startfenster.show()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ' The troop group box is visible only while this button is checked;
        ' RadioButton2_CheckedChanged does the same for GroupBox2.
        GroupBox1.Visible = RadioButton1.Checked
        ' Preselecting the first village keeps SelectedIndex from being −1 when the calculation
        ' indexes dörfer with it.
        If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked Then
            ' Walks the 21 entries 0..20 and skips empty names, so a list index matches its römer
            ' index only while every filled entry comes before the empty ones.
            For i As Int16 = 0 To 20
                If römer(i).Name <> "" Then ComboBox1.Items.Add(römer(i).Name)
            Next
        Else
            ' When the button loses its check, the list is emptied so that the next tribe's names
            ' do not pile onto these.
            ComboBox1.Items.Clear()
        End If
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked Then
            For i As Int16 = 0 To 20
                If germane(i).Name <> "" Then ComboBox1.Items.Add(germane(i).Name)
            Next
        Else
            ComboBox1.Items.Clear()
        End If
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked Then
            For i As Int16 = 0 To 20
                If gallier(i).Name <> "" Then ComboBox1.Items.Add(gallier(i).Name)
            Next
        Else
            ComboBox1.Items.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Builds the report text in berichtText, either for troops (RadioButton1) or for a building
    ''' upgrade (RadioButton2), and then opens bericht modally.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Declared at method level, so both branches share minuten; it stays 0 when the maximum is
        ' a whole number of hours.
        Dim minuten As Long
        ' The two text accumulators start as Nothing on each click, and each branch appends to
        ' them.
        Dim fehlt As String
        Dim übrig As String
        '##################################################
        If RadioButton1.Checked Then
            Try
                ' The costs collect as a negative balance starting from 0, where negative means
                ' lacking and positive means surplus.
                Dim i_holz As Long
                Dim i_eisen As Long
                Dim i_lehm As Long
                Dim i_getr As Long
                ' The three tribe checks are independent Ifs; with none checked the costs stay 0
                ' and the report shows zero need.
                If RadioButton3.Checked Then
                    i_holz = i_holz - römer(ComboBox1.SelectedIndex).Holz
                    i_lehm = i_lehm - römer(ComboBox1.SelectedIndex).Lehm
                    i_eisen = i_eisen - römer(ComboBox1.SelectedIndex).Eisen
                    i_getr = i_getr - römer(ComboBox1.SelectedIndex).Getreide
                End If
                If RadioButton4.Checked Then
                    i_holz = i_holz - germane(ComboBox1.SelectedIndex).Holz
                    i_lehm = i_lehm - germane(ComboBox1.SelectedIndex).Lehm
                    i_eisen = i_eisen - germane(ComboBox1.SelectedIndex).Eisen
                    i_getr = i_getr - germane(ComboBox1.SelectedIndex).Getreide
                End If

                If RadioButton5.Checked Then
                    i_holz = i_holz - gallier(ComboBox1.SelectedIndex).Holz
                    i_lehm = i_lehm - gallier(ComboBox1.SelectedIndex).Lehm
                    i_eisen = i_eisen - gallier(ComboBox1.SelectedIndex).Eisen
                    i_getr = i_getr - gallier(ComboBox1.SelectedIndex).Getreide
                End If

                'berechnung mehrfacher kosten vom grundbedarf der truppe und
                i_holz = i_holz * NumericUpDown1.Value
                ' Scales the cost of one unit by the chosen count, e.g. 120 Holz × 5 units gives
                ' −600; a Decimal result too large for Long raises the OverflowException handled
                ' below.
                i_eisen = i_eisen * NumericUpDown1.Value
                i_lehm = i_lehm * NumericUpDown1.Value
                i_getr = i_getr * NumericUpDown1.Value

                ' The balances are negated only for display, so the report shows positive amounts.
                berichtText = "Sie benötigen " & -i_holz & " Holz, " & -i_lehm & " Lehm, " & -i_eisen & " Eisen und " & -i_getr & " Getreide."
                '###methode###
                '(lagerkapaz. vom dorf-)grundbedarf=Abzug vom lager
                'abzug vom lager ist geringer als lagerkapaz.
                '###methode###

                i_holz = i_holz + dörfer(ComboBox2.SelectedIndex).lagh
                ' Adding the village stock leaves a negative value for what is still missing and a
                ' positive one for the surplus, e.g. −600 + 250 = −350 Holz.
                i_lehm = i_lehm + dörfer(ComboBox2.SelectedIndex).lagl
                i_getr = i_getr + dörfer(ComboBox2.SelectedIndex).lagg
                i_eisen = i_eisen + dörfer(ComboBox2.SelectedIndex).lage
                berichtText = berichtText & ControlChars.NewLine & ControlChars.NewLine
                berichtText = berichtText & "Mit ihrem lager in diesem Dorf benötigen sie nur noch " & -i_holz & " Holz, " & -i_lehm & " Lehm, " & -i_eisen & " Eisen und " & -i_getr & " Getreide."

                'die resourcenproduktion wird in der dauer ausgedrückt, die sie brauchen um die anderen 2 resourcen zu produzieren, somit sieht man, welche ressource ohne handler gebraucht wird und wie lang die anderen indessen produzieren (471/480/12 stunden)
                'da resourcen also verglichen werden, muss der überschuss der ressource in stunden ausgedrückt werden, um die produktion über die "zeit" zu bekommen

                Dim prodh As Double = -i_holz / dörfer(ComboBox2.SelectedIndex).prodh
                ' Hours each resource needs from this village's production: a lack of 350 with a
                ' rate of 70 gives 5; a surplus gives a negative number of hours.
                Dim profl As Double = -i_lehm / dörfer(ComboBox2.SelectedIndex).profl
                Dim prode As Double = -i_eisen / dörfer(ComboBox2.SelectedIndex).prode
                Dim prodg As Double = -i_getr / dörfer(ComboBox2.SelectedIndex).prodg

                Dim max As Double
                ' max becomes the largest of the four hour values, that is, when the slowest
                ' resource is covered; on ties a later check overwrites with the same value.
                If prodh >= profl And prodh >= prode And prodh >= prodg Then
                    max = prodh
                End If
                If profl >= prodh And profl >= prode And profl >= prodg Then
                    max = profl
                End If
                If prode >= profl And prodh <= prode And prode >= prodg Then
                    max = prode
                End If
                If prodg >= profl And prodg >= prode And prodh <= prodg Then
                    max = prodg
                End If

                Dim min As Double
                ' min is the smallest of the positive hours, so it is the time until the first
                ' missing resource is covered. If no resource is missing, min stays 0.
                If (prodh <= profl Or profl <= 0) And (prodh <= prode Or prode <= 0) And (prodh <= prodg Or prodg <= 0) And prodh > 0 Then
                    min = prodh
                End If
                If (profl <= prodh Or prodh <= 0) And (profl <= prode Or prode <= 0) And (profl <= prodg Or prodg <= 0) And profl > 0 Then
                    min = profl
                End If
                If (prode <= profl Or profl <= 0) And (prode <= prodh Or prodh <= 0) And (prode <= prodg Or prodg <= 0) And prode > 0 Then
                    min = prode
                End If
                If (prodg <= profl Or profl <= 0) And (prodg <= prode Or prode <= 0) And (prodh >= prodg Or prodh <= 0) And prodg > 0 Then
                    min = prodg
                End If

                Dim stunden As Integer
                Dim sekunden As Integer
                ' Splits decimal hours into h:m:s, e.g. 2.75 → stunden 2, minuten Floor(0.75·60) =
                ' 45, and 45 Mod 1 is 0, so sekunden stays 0.
                stunden = Math.Floor(max)
                ' Mod 1 gives the fractional part; a whole number of hours skips the minute and
                ' second steps.
                If Not max Mod 1 = 0 Then
                    minuten = Math.Floor((max - stunden) * 60)
                    ' Seconds are rounded rather than floored, so they can reach 60, e.g. 1.99999
                    ' h gives 59 minutes and 60 seconds.
                    If Not (max - stunden) * 60 Mod 1 = 0 Then sekunden = Math.Round(((max - stunden) * 60 - minuten) * 60)

                End If

                '##################################################################################

                Dim minStunden As Int16
                Dim minMinuten As Int16
                Dim minSekunden As Int16
                ' minStunden is Int16, so a min above 32767 hours overflows into the
                ' OverflowException handler.
                minStunden = Math.Floor(min)
                If Not min Mod 1 = 0 Then
                    minMinuten = Math.Floor((min - minStunden) * 60)
                    If Not (min - minStunden) * 60 Mod 1 = 0 Then minSekunden = Math.Round(((min - minStunden) * 60 - minMinuten) * 60)
                End If

                '############

                If i_holz < 0 Then
                    ' fehlt lists what is still lacking, übrig the surplus that could be sent; a
                    ' balance of exactly zero lands in übrig. Both start as Nothing, which
                    ' concatenates as an empty string.
                    fehlt &= -i_holz & " Holz "
                Else
                    übrig &= i_holz & " Holz "
                End If
                ' Each resource goes into exactly one of the two lists, and the order is always
                ' Holz, Lehm, Eisen, Getreide.
                If i_lehm < 0 Then
                    fehlt &= -i_lehm & " Lehm "
                Else
                    übrig &= i_lehm & " Lehm "
                End If
                If i_eisen < 0 Then
                    fehlt &= -i_eisen & " Eisen "
                Else
                    übrig &= i_eisen & " Eisen "
                End If
                If i_getr < 0 Then
                    fehlt &= -i_getr & " Getreide "
                Else
                    übrig &= i_getr & " Getreide "
                End If

                ' Parts are joined without zero padding, e.g. 2 h 5 min 0 s reads "2:5:0".
                Dim zeit As String = stunden & ":" & minuten & ":" & sekunden

                Dim zeitm As String = minStunden & ":" & minMinuten & ":" & minSekunden

                berichtText &= ControlChars.NewLine & ControlChars.NewLine 'berichtText-trenner
                ' Days and remaining hours come from max, e.g. 50.5 → Floor(50.5/24) = 2 days and
                ' 50.5 Mod 24 = 2.5 hours.
                berichtText &= "Insgesamt würden Sie ohne Händler " & max & " Stunden brauchen, was als " & zeit & " schöner aussieht..." & ControlChars.CrLf & "( " & Math.Floor(max / 24) & " Tage und " & Math.Round(max Mod 24, 2) & " Stunden)"

                berichtText &= ControlChars.NewLine & ControlChars.NewLine '###spacetrenner

                berichtText &= "Also nochmal: sie brauchen " & ControlChars.CrLf & fehlt & ControlChars.CrLf & "Und können dafür " & übrig & " verschicken."

                berichtText &= ControlChars.NewLine & ControlChars.NewLine '###spacetrenner

                berichtText &= "TIPP:" & ControlChars.NewLine
                berichtText &= "in " & min & " Stunden, also in " & zeitm & " haben sie von den am wenigsten benötigten Rohstoffen genug!" & ControlChars.CrLf & "Wenn mann nun etwas mehr als den Mittelwert der Zeit min und max nimmt, würde ich ihnen folgende Marktaktionen empfehlen:"

                berichtText &= ControlChars.NewLine & ControlChars.NewLine '###spacetrenner

                ' Expected balance after the midpoint time (max + min)/2 of production, e.g. max
                ' 8, min 2, rate 70 and balance −350 give 5·70 − 350 = 0; the assignment to
                ' Integer rounds the Double.
                Dim erwartetHolz As Integer = (max + min) / 2 * dörfer(ComboBox2.SelectedIndex).prodh + i_holz
                Dim erwartetLehm As Integer = (max + min) / 2 * dörfer(ComboBox2.SelectedIndex).profl + i_lehm
                Dim erwartetEisen As Integer = (max + min) / 2 * dörfer(ComboBox2.SelectedIndex).prode + i_eisen 'erwartete resse 
                Dim erwartetGetreide As Integer = (max + min) / 2 * dörfer(ComboBox2.SelectedIndex).prodg + i_getr


                ' Resets both lists so that the suggestion below lists only the expected balances
                ' and not the current ones.
                fehlt = "" : übrig = "" 'infodings

                ' As before, a balance of exactly zero counts as surplus.
                If erwartetHolz >= 0 Then
                    übrig &= erwartetHolz & " Holz "
                Else
                    fehlt &= -erwartetHolz & " Holz "
                End If

                If erwartetLehm >= 0 Then
                    übrig &= erwartetLehm & " Lehm "
                Else
                    fehlt &= -erwartetLehm & " Lehm "
                End If

                If erwartetEisen >= 0 Then
                    übrig &= erwartetEisen & " Eisen "
                Else
                    fehlt &= -erwartetEisen & " Eisen "
                End If

                If erwartetGetreide >= 0 Then
                    übrig &= erwartetGetreide & " Getreide "
                Else
                    fehlt &= -erwartetGetreide & " Getreide "
                End If

                ' The finishing time quoted here is the same midpoint (max + min)/2 used for the
                ' expected balances, rounded to two decimals and split into days and hours.
                berichtText &= "Ich würde " & fehlt & " kaufen während ich " & übrig & " anzubieten hätte. so wäre ich in " & Math.Round(((max + min) / 2), 2) & " Stunden (in " & Math.Floor(((max + min) / 2) / 24) & " Tagen und " & Math.Round(((max + min) / 2) Mod 24, 2) & " Stunden) fertig^^" & ControlChars.CrLf & "(eventuell bei Freunden oder Ally-kollegen nachfragen, wenn nicht genügend Rohstoffe verschikt werden können)"

                ' berichtText is complete before the modal dialog opens; the dialog blocks this
                ' handler until it closes.
                Dim b As New bericht
                b.ShowDialog()

            Catch ex As OverflowException
                ' Catches overflow from converting the scaled Decimal costs to Long and from the
                ' Int16 and Integer time and balance variables.
                MsgBox("Es scheint, als ob das Programm an seine Grenzen stößt^^ bitte keine 100000 Senatoren bauen oder so etwas...")
            Catch ex As Exception
                ' Any other failure is shown as the full exception text, e.g. an index of −1 when
                ' a combo box has no selection.
                MsgBox(ex.ToString)
            End Try

            '##################################################
        ElseIf RadioButton2.Checked Then
            Try
                ' Object-typed, so the arithmetic below is late-bound; they start as Nothing,
                ' which the subtraction treats as 0.
                Dim i_holz As Object
                Dim i_eisen As Object
                Dim i_lehm As Object
                Dim i_getr As Object

                'einzelpreise entfernung rausgekommen...
                'Alle gebäude.

                'holz, eisen, lehm und getreide

                If Gebäude(ComboBox3.SelectedIndex).name = "Holzfäller" OrElse Gebäude(ComboBox3.SelectedIndex).name = "Lehmgrube" OrElse Gebäude(ComboBox3.SelectedIndex).name = "Eisenmine" OrElse Gebäude(ComboBox3.SelectedIndex).name = "Getreidefarm" Then
                    ' The base cost is multiplied by a factor raised to (level − 1), with the
                    ' factor chosen by building name; at level 1 it is the base cost, and at level
                    ' 3 with 1.28 it is ×1.6384, so 100 becomes 163.84.
                    i_holz -= Gebäude(ComboBox3.SelectedIndex).Holz * (1.67 ^ (NumericUpDown2.Value - 1))
                    i_lehm -= Gebäude(ComboBox3.SelectedIndex).Lehm * (1.67 ^ (NumericUpDown2.Value - 1))
                    i_eisen -= Gebäude(ComboBox3.SelectedIndex).Eisen * (1.67 ^ (NumericUpDown2.Value - 1))
                    i_getr -= Gebäude(ComboBox3.SelectedIndex).Getreide * (1.67 ^ (NumericUpDown2.Value - 1))
                ElseIf Gebäude(ComboBox3.SelectedIndex).name = "Heldenhof" Then
                    i_holz -= Gebäude(ComboBox3.SelectedIndex).Holz * (1.33 ^ (NumericUpDown2.Value - 1))
                    i_lehm -= Gebäude(ComboBox3.SelectedIndex).Lehm * (1.33 ^ (NumericUpDown2.Value - 1))
                    i_eisen -= Gebäude(ComboBox3.SelectedIndex).Eisen * (1.33 ^ (NumericUpDown2.Value - 1))
                    i_getr -= Gebäude(ComboBox3.SelectedIndex).Getreide * (1.33 ^ (NumericUpDown2.Value - 1))
                ElseIf Gebäude(ComboBox3.SelectedIndex).name = "Getreidemühle" Then
                    i_holz -= Gebäude(ComboBox3.SelectedIndex).Holz * (1.8 ^ (NumericUpDown2.Value - 1))
                    i_lehm -= Gebäude(ComboBox3.SelectedIndex).Lehm * (1.8 ^ (NumericUpDown2.Value - 1))
                    i_eisen -= Gebäude(ComboBox3.SelectedIndex).Eisen * (1.8 ^ (NumericUpDown2.Value - 1))
                    i_getr -= Gebäude(ComboBox3.SelectedIndex).Getreide * (1.8 ^ (NumericUpDown2.Value - 1))
                Else
                    i_holz -= Gebäude(ComboBox3.SelectedIndex).Holz * (1.28 ^ (NumericUpDown2.Value - 1))
                    i_lehm -= Gebäude(ComboBox3.SelectedIndex).Lehm * (1.28 ^ (NumericUpDown2.Value - 1))
                    i_eisen -= Gebäude(ComboBox3.SelectedIndex).Eisen * (1.28 ^ (NumericUpDown2.Value - 1))
                    i_getr -= Gebäude(ComboBox3.SelectedIndex).Getreide * (1.28 ^ (NumericUpDown2.Value - 1))
                End If

                'rundungsgeschichte
                i_holz = Math.Round(i_holz / 5) * 5
                ' Rounds each cost to the nearest multiple of 5, e.g. −163.84/5 = −32.768 → −33 →
                ' −165; Math.Round sends exact halves to the even neighbour.
                i_lehm = Math.Round(i_lehm / 5) * 5
                i_eisen = Math.Round(i_eisen / 5) * 5
                i_getr = Math.Round(i_getr / 5) * 5

                ' Same report sequence as the troop branch, but the village comes from ComboBox4
                ' and the building from ComboBox3.
                berichtText = "Sie benötigen " & -i_holz & " Holz, " & -i_lehm & " Lehm, " & -i_eisen & " Eisen und " & -i_getr & " Getreide."
                '###methode###
                '(lagerkapaz. vom dorf-)grundbedarf=Abzug vom lager
                'abzug vom lager ist geringer als lagerkapaz.
                '###methode###



                i_holz = i_holz + dörfer(ComboBox4.SelectedIndex).lagh
                ' Adding the stock keeps the same sign rule as in the troop branch, where negative
                ' is still missing.
                i_lehm = i_lehm + dörfer(ComboBox4.SelectedIndex).lagl
                i_getr = i_getr + dörfer(ComboBox4.SelectedIndex).lagg
                i_eisen = i_eisen + dörfer(ComboBox4.SelectedIndex).lage
                berichtText = berichtText & ControlChars.NewLine & ControlChars.NewLine

                berichtText = berichtText & "Mit ihrem lager in diesem Dorf benötigen sie nur noch " & -i_holz & " Holz, " & -i_lehm & " Lehm, " & -i_eisen & " Eisen und " & -i_getr & " Getreide."

                'prod = anzahl res erwartet/zeit in h
                '############
                Dim prodh As Double = -i_holz / dörfer(ComboBox4.SelectedIndex).prodh
                Dim profl As Double = -i_lehm / dörfer(ComboBox4.SelectedIndex).profl
                Dim prode As Double = -i_eisen / dörfer(ComboBox4.SelectedIndex).prode
                Dim prodg As Double = -i_getr / dörfer(ComboBox4.SelectedIndex).prodg

                Dim max As Double
                If prodh >= profl And prodh >= prode And prodh >= prodg Then
                    max = prodh
                End If
                If profl >= prodh And profl >= prode And profl >= prodg Then
                    max = profl
                End If
                If prode >= profl And prodh <= prode And prode >= prodg Then
                    max = prode
                End If
                If prodg >= profl And prodg >= prode And prodh <= prodg Then
                    max = prodg
                End If

                Dim min As Double
                If (prodh <= profl Or profl <= 0) And (prodh <= prode Or prode <= 0) And (prodh <= prodg Or prodg <= 0) And prodh > 0 Then
                    min = prodh
                End If
                If (profl <= prodh Or prodh <= 0) And (profl <= prode Or prode <= 0) And (profl <= prodg Or prodg <= 0) And profl > 0 Then
                    min = profl
                End If
                If (prode <= profl Or profl <= 0) And (prode <= prodh Or prodh <= 0) And (prode <= prodg Or prodg <= 0) And prode > 0 Then
                    min = prode
                End If
                If (prodg <= profl Or profl <= 0) And (prodg <= prode Or prode <= 0) And (prodh >= prodg Or prodh <= 0) And prodg > 0 Then
                    min = prodg
                End If

                '##############3

                Dim stunden As Int64
                ' Here stunden is Int64, so a large max raises no overflow at this step, unlike
                ' the Integer in the troop branch.
                Dim sekunden As Long
                stunden = Math.Floor(max)
                If Not max Mod 1 = 0 Then
                    minuten = Math.Floor((max - stunden) * 60)
                    If Not (max - stunden) * 60 Mod 1 = 0 Then sekunden = Math.Round(((max - stunden) * 60 - minuten) * 60)
                End If

                Dim minStunden As Int16
                Dim minMinuten As Int16
                Dim minSekunden As Int16
                minStunden = Math.Floor(min)
                If Not min Mod 1 = 0 Then
                    minMinuten = Math.Floor((min - minStunden) * 60)
                    If Not (min - minStunden) * 60 Mod 1 = 0 Then minSekunden = Math.Round(((min - minStunden) * 60 - minMinuten) * 60)
                End If

                '############

                If i_holz < 0 Then
                    ' fehlt and übrig are still Nothing at this point, because only one branch of
                    ' the If/ElseIf runs per click.
                    fehlt &= -i_holz & " Holz "
                Else
                    übrig &= i_holz & " Holz "
                End If
                If i_lehm < 0 Then
                    fehlt &= -i_lehm & " Lehm "
                Else
                    übrig &= i_lehm & " Lehm "
                End If
                If i_eisen < 0 Then
                    fehlt &= -i_eisen & " Eisen "
                Else
                    übrig &= i_eisen & " Eisen "
                End If
                If i_getr < 0 Then
                    fehlt &= -i_getr & " Getreide "
                Else
                    übrig &= i_getr & " Getreide "
                End If

                Dim zeit As String = stunden & ":" & minuten & ":" & sekunden

                Dim zeitm As String = minStunden & ":" & minMinuten & ":" & minSekunden

                berichtText &= ControlChars.NewLine & ControlChars.NewLine 'berichtText-trenner
                berichtText &= "Insgesamt würden Sie ohne Händler " & max & " Stunden brauchen, was als " & zeit & " schöner aussieht..." & ControlChars.CrLf & "( " & Math.Floor(max / 24) & " Tage und " & Math.Round(max Mod 24, 2) & " Stunden)"

                berichtText &= ControlChars.NewLine & ControlChars.NewLine '###spacetrenner

                berichtText &= "Also nochmal: sie brauchen " & ControlChars.CrLf & fehlt & ControlChars.CrLf & "Und können dafür " & übrig & " verschicken."

                berichtText &= ControlChars.NewLine & ControlChars.NewLine '###spacetrenner

                berichtText &= "TIPP:" & ControlChars.NewLine
                berichtText &= "in " & min & " Stunden, also in " & zeitm & " haben sie von den am wenigsten benötigten Rohstoffen genug!" & ControlChars.CrLf & "Wenn man nun etwas mehr als den Mittelwert der Zeit min und max nimmt, würde ich ihnen folgende Marktaktionen empfehlen:"

                berichtText &= ControlChars.NewLine & ControlChars.NewLine '###spacetrenner

                ' Same midpoint projection as in the troop branch, but taken from the ComboBox4
                ' village.
                Dim erwartetHolz As Integer = ((max + min) / 2 * dörfer(ComboBox4.SelectedIndex).prodh + i_holz)
                Dim erwartetLehm As Integer = ((max + min) / 2 * dörfer(ComboBox4.SelectedIndex).profl + i_lehm)
                Dim erwartetEisen As Integer = ((max + min) / 2 * dörfer(ComboBox4.SelectedIndex).prode + i_eisen) 'erwartete resse
                Dim erwartetGetreide As Integer = ((max + min) / 2 * dörfer(ComboBox4.SelectedIndex).prodg + i_getr)


                ' The expected balances are also rounded to multiples of 5: 13 → 2.6 → 3 → 15,
                ' while 12.5/5 = 2.5 rounds to even 2 → 10.
                erwartetHolz = Math.Round(erwartetHolz / 5) * 5
                erwartetLehm = Math.Round(erwartetLehm / 5) * 5
                erwartetEisen = Math.Round(erwartetEisen / 5) * 5
                erwartetGetreide = Math.Round(erwartetGetreide / 5) * 5

                fehlt = "" : übrig = "" 'infodings

                If erwartetHolz >= 0 Then
                    übrig &= erwartetHolz & " Holz "
                Else
                    fehlt &= -erwartetHolz & " Holz "
                End If

                If erwartetLehm >= 0 Then
                    übrig &= erwartetLehm & " Lehm "
                Else
                    fehlt &= -erwartetLehm & " Lehm "
                End If

                If erwartetEisen >= 0 Then
                    übrig &= erwartetEisen & " Eisen "
                Else
                    fehlt &= -erwartetEisen & " Eisen "
                End If

                If erwartetGetreide >= 0 Then
                    übrig &= erwartetGetreide & " Getreide "
                Else
                    fehlt &= -erwartetGetreide & " Getreide "
                End If

                berichtText &= "Ich würde " & fehlt & " kaufen während ich " & übrig & " anzubieten hätte. so wäre ich in " & Math.Round(((max + min) / 2), 2) & " Stunden (in " & Math.Floor(((max + min) / 2) / 24) & " Tagen und " & Math.Round(((max + min) / 2) Mod 24, 2) & " Stunden) fertig^^" & ControlChars.CrLf & "(eventuell bei Freunden oder Ally-kollegen nachfragen, wenn nicht genügend Rohstoffe verschikt werden können)"

                Dim b As New bericht
                b.ShowDialog()

            Catch ex As OverflowException
                MsgBox("Es scheint, als ob das Programm an seine Grenzen stößt^^ bitte keine 100000 Senatoren bauen oder so etwas...")
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If

    End Sub

    Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'zwischenspeicher....

        ' edit.car holds the village count on its first line. Without it no village is loaded
        ' and the lists keep their previous content; the buildings are still read.
        If IO.File.Exists("Dorf.car") = True And IO.File.Exists("edit.car") Then
            ' FreeFile supplies an unused file number for the legacy FileOpen/LineInput calls.
            Dim file As Int16 = FreeFile()
            Dim datei As String
            datei = "edit.car"
            FileOpen(file, datei, OpenMode.Input)
            ' The first line of edit.car is converted implicitly to Int16 and used as the number
            ' of village records to read.
            zähler = LineInput(file)
            FileClose(file)
            'ende
            'dörfer neu laden....
            datei = "Dorf.car"
            file = FreeFile()
            FileOpen(file, datei, OpenMode.Random)
            ' Random-access record numbers start at 1, so record i + 1 goes into dörfer(i). ReDim
            ' Preserve grows the array one slot per record; with a count of 0 dörfer is left as it
            ' was.
            For i As Int16 = 0 To zähler - 1
                ' Because the last ReDim uses index zähler − 1, dörfer ends with exactly zähler
                ' entries even when it held more before.
                ReDim Preserve dörfer(i)
                FileGet(file, dörfer(i), i + 1)
            Next
            FileClose(file)


            ' Both village lists are rebuilt from dörfer so that the troop and building groups
            ' offer the same villages.
            ComboBox2.Items.Clear() 'combobox_updating...
            ComboBox4.Items.Clear()
            For i As Int16 = 0 To zähler - 1
                ' Villages are added without filtering, so both list indexes equal the dörfer
                ' index.
                ComboBox2.Items.Add(dörfer(i).name)
                ComboBox4.Items.Add(dörfer(i).name)
            Next
            ' Preselecting index 0 keeps the dörfer lookups in Button1_Click off −1 as long as a
            ' village exists.
            If ComboBox4.Items.Count > 0 Then ComboBox4.SelectedIndex = 0
            If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0
        End If


        ' Buildings are read whether or not the village files exist.
        If IO.File.Exists("Gebäude.car") = True Then 'ab hier gebäude.car
            Dim file As Int16 = FreeFile() 'ab hier gebäude.car
            Dim datei As String = "Gebäude.car"

            FileOpen(file, datei, OpenMode.Random)
            ' Reads records 1..41 into Gebäude(0..40), so Gebäude needs at least 41 slots.
            For i As Int32 = 0 To 40
                FileGet(file, Gebäude(i), i + 1)
            Next
            FileClose(file)
            For i As Int32 = 0 To 40
                ' Empty names are skipped, and ComboBox3's index is later used directly on
                ' Gebäude, which relies on the filled records coming first.
                If Not Gebäude(i).name = "" Then ComboBox3.Items.Add(Gebäude(i).name)

            Next
            ' Selecting the first building avoids Gebäude(−1) in the building branch.
            If ComboBox3.Items.Count > 0 Then ComboBox3.SelectedIndex = 0 'ab hier gebäude.car
        End If

    End Sub

    Private Sub SpielstandSpeichern()

    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Dorf is shown modally, so the reload below runs only after that dialog closes and can
        ' pick up its changes to the village files.
        Dim d As New Dorf
        d.ShowDialog() 'modal
        ' laden clears and refills both village lists again when both files exist; if edit.car is
        ' missing it exits first, and this list stays empty.
        ComboBox2.Items.Clear()


        laden()

    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim d As New Dorf
        d.ShowDialog() 'modal
        ' Same flow as Button2_Click, clearing ComboBox4 instead.
        ComboBox4.Items.Clear()


        laden()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        GroupBox2.Visible = RadioButton2.Checked
        ' Selecting the first village here keeps ComboBox4.SelectedIndex valid for the building
        ' calculation.
        If ComboBox4.Items.Count > 0 Then ComboBox4.SelectedIndex = 0

    End Sub
    'methode

    Sub laden()
        ' Same reload as in Form3_Load; both must stay in step with the layout of edit.car and
        ' Dorf.car.
        If IO.File.Exists("Dorf.car") = True Then
            ' Without edit.car there is no record count, so nothing is reloaded and the lists are
            ' left as they are.
            If Not IO.File.Exists("edit.car") Then Exit Sub
            Dim file As Int16 = FreeFile()
            Dim datei As String
            datei = "edit.car"

            FileOpen(file, datei, OpenMode.Input)
            zähler = LineInput(file)
            FileClose(file)
            'ende
            'dörfer neu laden....
            datei = "Dorf.car"
            file = FreeFile()
            FileOpen(file, datei, OpenMode.Random)
            ' Record i + 1 goes into dörfer(i), and the array is trimmed or grown to zähler
            ' entries, as in Form3_Load.
            For i As Int16 = 0 To zähler - 1
                ReDim Preserve dörfer(i)
                FileGet(file, dörfer(i), i + 1)
            Next
            FileClose(file)


            ComboBox2.Items.Clear() 'combobox_updating...
            ComboBox4.Items.Clear()
            ' Both lists are filled without filtering, so their indexes stay equal to the dörfer
            ' index.
            For i As Int16 = 0 To zähler - 1
                ComboBox2.Items.Add(dörfer(i).name)
                ComboBox4.Items.Add(dörfer(i).name)
            Next
            ' Resets both selections to the first village, since the clear above dropped any
            ' earlier choice.
            If ComboBox4.Items.Count > 0 Then ComboBox4.SelectedIndex = 0
            If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0
        End If

    End Sub
End Class
