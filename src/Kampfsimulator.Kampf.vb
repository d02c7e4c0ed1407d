' Handles tribe selection for four army panels and runs two fight calculations. Choosing a tribe
' in one of the four combo boxes calls bilder with that panel's number and sets the tooltips of
' the panel's ten unit labels to names from römer, germane or gallier: tools serves panels 1 and
' 2, and tools2 serves panels 3 and 4. Button1 gathers the text boxes of the attacker, the
' defender and the two support panels into arrays that share one army index. It lets armee reduce
' each participating panel to four strength values, compares attack and defence, and writes the
' losses back into the loss boxes. Both fight buttons build the whole report in the shared
' berichtText before opening a new bericht modally, and Button3 opens Katta modally.
Partial Public Class Kampfsimulator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Panel 1 is the attacker panel that Button1 reads: bilder gets panel number 1, and tools with
    ''' True targets the Label1 to Label10 row.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Call bilder(ComboBox1.SelectedIndex, 1)
        Call tools(ComboBox1.SelectedIndex, True)
    End Sub

    ''' <summary>
    ''' Sets one tooltip per unit label from the Name of entries 0 to 9 of the chosen tribe's array,
    ''' in slot order. A volk of 0 is römer and 1 is germane. Any other value, including the -1 of
    ''' an empty selection, takes the gallier branch.
    ''' </summary>
    Sub tools(ByVal volk As Int16, ByVal angr As Boolean)
        If angr = True Then
            If volk = 0 Then
                ToolTip1.SetToolTip(Me.Label1, römer(0).Name)
                ToolTip1.SetToolTip(Me.Label2, römer(1).Name)
                ToolTip1.SetToolTip(Me.Label3, römer(2).Name)
                ToolTip1.SetToolTip(Me.Label4, römer(3).Name)
                ToolTip1.SetToolTip(Me.Label5, römer(4).Name)
                ToolTip1.SetToolTip(Me.Label6, römer(5).Name)
                ToolTip1.SetToolTip(Me.Label7, römer(6).Name)
                ToolTip1.SetToolTip(Me.Label8, römer(7).Name)
                ToolTip1.SetToolTip(Me.Label9, römer(8).Name)
                ToolTip1.SetToolTip(Me.Label10, römer(9).Name)
            ElseIf volk = 1 Then
                ToolTip1.SetToolTip(Me.Label1, germane(0).Name)
                ToolTip1.SetToolTip(Me.Label2, germane(1).Name)
                ToolTip1.SetToolTip(Me.Label3, germane(2).Name)
                ToolTip1.SetToolTip(Me.Label4, germane(3).Name)
                ToolTip1.SetToolTip(Me.Label5, germane(4).Name)
                ToolTip1.SetToolTip(Me.Label6, germane(5).Name)
                ToolTip1.SetToolTip(Me.Label7, germane(6).Name)
                ToolTip1.SetToolTip(Me.Label8, germane(7).Name)
                ToolTip1.SetToolTip(Me.Label9, germane(8).Name)
                ToolTip1.SetToolTip(Me.Label10, germane(9).Name)
            Else
                ToolTip1.SetToolTip(Me.Label1, gallier(0).Name)
                ToolTip1.SetToolTip(Me.Label2, gallier(1).Name)
                ToolTip1.SetToolTip(Me.Label3, gallier(2).Name)
                ToolTip1.SetToolTip(Me.Label4, gallier(3).Name)
                ToolTip1.SetToolTip(Me.Label5, gallier(4).Name)
                ToolTip1.SetToolTip(Me.Label6, gallier(5).Name)
                ToolTip1.SetToolTip(Me.Label7, gallier(6).Name)
                ToolTip1.SetToolTip(Me.Label8, gallier(7).Name)
                ToolTip1.SetToolTip(Me.Label9, gallier(8).Name)
                ToolTip1.SetToolTip(Me.Label10, gallier(9).Name)
            End If
        Else
            If volk = 0 Then
                ToolTip1.SetToolTip(Me.label11, römer(0).Name)
                ToolTip1.SetToolTip(Me.label12, römer(1).Name)
                ToolTip1.SetToolTip(Me.label13, römer(2).Name)
                ToolTip1.SetToolTip(Me.Label14, römer(3).Name)
                ToolTip1.SetToolTip(Me.label15, römer(4).Name)
                ToolTip1.SetToolTip(Me.label16, römer(5).Name)
                ToolTip1.SetToolTip(Me.label17, römer(6).Name)
                ToolTip1.SetToolTip(Me.label18, römer(7).Name)
                ToolTip1.SetToolTip(Me.label19, römer(8).Name)
                ToolTip1.SetToolTip(Me.Label20, römer(9).Name)
            ElseIf volk = 1 Then
                ToolTip1.SetToolTip(Me.label11, germane(0).Name)
                ToolTip1.SetToolTip(Me.label12, germane(1).Name)
                ToolTip1.SetToolTip(Me.label13, germane(2).Name)
                ToolTip1.SetToolTip(Me.Label14, germane(3).Name)
                ToolTip1.SetToolTip(Me.label15, germane(4).Name)
                ToolTip1.SetToolTip(Me.label16, germane(5).Name)
                ToolTip1.SetToolTip(Me.label17, germane(6).Name)
                ToolTip1.SetToolTip(Me.label18, germane(7).Name)
                ToolTip1.SetToolTip(Me.label19, germane(8).Name)
                ToolTip1.SetToolTip(Me.Label20, germane(9).Name)
            Else
                ToolTip1.SetToolTip(Me.label11, gallier(0).Name)
                ToolTip1.SetToolTip(Me.label12, gallier(1).Name)
                ToolTip1.SetToolTip(Me.label13, gallier(2).Name)
                ToolTip1.SetToolTip(Me.Label14, gallier(3).Name)
                ToolTip1.SetToolTip(Me.label15, gallier(4).Name)
                ToolTip1.SetToolTip(Me.label16, gallier(5).Name)
                ToolTip1.SetToolTip(Me.label17, gallier(6).Name)
                ToolTip1.SetToolTip(Me.label18, gallier(7).Name)
                ToolTip1.SetToolTip(Me.label19, gallier(8).Name)
                ToolTip1.SetToolTip(Me.Label20, gallier(9).Name)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like tools for the other two label rows, but the flag is read the other way round:
    ''' angr False fills Label30 to Label39 and True fills Label43 to Label52.
    ''' </summary>
    Sub tools2(ByVal volk As Int16, ByVal angr As Boolean)
        If angr = False Then
            If volk = 0 Then
                ToolTip1.SetToolTip(Me.Label30, römer(0).Name)
                ToolTip1.SetToolTip(Me.Label31, römer(1).Name)
                ToolTip1.SetToolTip(Me.Label32, römer(2).Name)
                ToolTip1.SetToolTip(Me.Label33, römer(3).Name)
                ToolTip1.SetToolTip(Me.Label34, römer(4).Name)
                ToolTip1.SetToolTip(Me.Label35, römer(5).Name)
                ToolTip1.SetToolTip(Me.Label36, römer(6).Name)
                ToolTip1.SetToolTip(Me.Label37, römer(7).Name)
                ToolTip1.SetToolTip(Me.Label38, römer(8).Name)
                ToolTip1.SetToolTip(Me.Label39, römer(9).Name)
            ElseIf volk = 1 Then
                ToolTip1.SetToolTip(Me.Label30, germane(0).Name)
                ToolTip1.SetToolTip(Me.Label31, germane(1).Name)
                ToolTip1.SetToolTip(Me.Label32, germane(2).Name)
                ToolTip1.SetToolTip(Me.Label33, germane(3).Name)
                ToolTip1.SetToolTip(Me.Label34, germane(4).Name)
                ToolTip1.SetToolTip(Me.Label35, germane(5).Name)
                ToolTip1.SetToolTip(Me.Label36, germane(6).Name)
                ToolTip1.SetToolTip(Me.Label37, germane(7).Name)
                ToolTip1.SetToolTip(Me.Label38, germane(8).Name)
                ToolTip1.SetToolTip(Me.Label39, germane(9).Name)
            Else
                ToolTip1.SetToolTip(Me.Label30, gallier(0).Name)
                ToolTip1.SetToolTip(Me.Label31, gallier(1).Name)
                ToolTip1.SetToolTip(Me.Label32, gallier(2).Name)
                ToolTip1.SetToolTip(Me.Label33, gallier(3).Name)
                ToolTip1.SetToolTip(Me.Label34, gallier(4).Name)
                ToolTip1.SetToolTip(Me.Label35, gallier(5).Name)
                ToolTip1.SetToolTip(Me.Label36, gallier(6).Name)
                ToolTip1.SetToolTip(Me.Label37, gallier(7).Name)
                ToolTip1.SetToolTip(Me.Label38, gallier(8).Name)
                ToolTip1.SetToolTip(Me.Label39, gallier(9).Name)
            End If
        Else
            If volk = 0 Then
                ToolTip1.SetToolTip(Me.Label43, römer(0).Name)
                ToolTip1.SetToolTip(Me.Label44, römer(1).Name)
                ToolTip1.SetToolTip(Me.Label45, römer(2).Name)
                ToolTip1.SetToolTip(Me.Label46, römer(3).Name)
                ToolTip1.SetToolTip(Me.Label47, römer(4).Name)
                ToolTip1.SetToolTip(Me.Label48, römer(5).Name)
                ToolTip1.SetToolTip(Me.Label49, römer(6).Name)
                ToolTip1.SetToolTip(Me.Label50, römer(7).Name)
                ToolTip1.SetToolTip(Me.Label51, römer(8).Name)
                ToolTip1.SetToolTip(Me.Label52, römer(9).Name)
            ElseIf volk = 1 Then
                ToolTip1.SetToolTip(Me.Label43, germane(0).Name)
                ToolTip1.SetToolTip(Me.Label44, germane(1).Name)
                ToolTip1.SetToolTip(Me.Label45, germane(2).Name)
                ToolTip1.SetToolTip(Me.Label46, germane(3).Name)
                ToolTip1.SetToolTip(Me.Label47, germane(4).Name)
                ToolTip1.SetToolTip(Me.Label48, germane(5).Name)
                ToolTip1.SetToolTip(Me.Label49, germane(6).Name)
                ToolTip1.SetToolTip(Me.Label50, germane(7).Name)
                ToolTip1.SetToolTip(Me.Label51, germane(8).Name)
                ToolTip1.SetToolTip(Me.Label52, germane(9).Name)
            Else
                ToolTip1.SetToolTip(Me.Label43, gallier(0).Name)
                ToolTip1.SetToolTip(Me.Label44, gallier(1).Name)
                ToolTip1.SetToolTip(Me.Label45, gallier(2).Name)
                ToolTip1.SetToolTip(Me.Label46, gallier(3).Name)
                ToolTip1.SetToolTip(Me.Label47, gallier(4).Name)
                ToolTip1.SetToolTip(Me.Label48, gallier(5).Name)
                ToolTip1.SetToolTip(Me.Label49, gallier(6).Name)
                ToolTip1.SetToolTip(Me.Label50, gallier(7).Name)
                ToolTip1.SetToolTip(Me.Label51, gallier(8).Name)
                ToolTip1.SetToolTip(Me.Label52, gallier(9).Name)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Panel 2 is the defender panel, whose tribe also picks the wall bonus in Button1; tools with
    ''' False targets the label11 to Label20 row.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Call bilder(ComboBox2.SelectedIndex, 2)
        Call tools(ComboBox2.SelectedIndex, False)
    End Sub

    ''' <summary>
    ''' Scout fight: each sent scout counts 35 and each expected scout counts 20, and some scouts
    ''' come back only if the sent total is strictly greater. Val turns empty or non-numeric input
    ''' into 0.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Späher As Integer
        Dim erwartet As Integer
        Späher = Val(InputBox("Wieviele Späher wollen Sie verschicken?", "Späherkampf", "0"))
        erwartet = Val(InputBox("Wieviele Späher erwarten Sie im feindlichen Dorf?", "Späherkampf", "0"))
        Dim bericht As bericht
        ' Example: 10 sent against 10 expected gives 350 > 200, a ratio of 200 / 350 ≈ 0.571,
        ' 0.571 ^ 1.5 ≈ 0.432, and times 10 this rounds to 4 lost and 6 returning.
        If Späher * 35 > erwartet * 20 Then
            ' Math.Round rounds halves to even. With a single scout, a ratio above about 0.63
            ' already rounds the loss up to the whole force, which is how x can reach Späher.
            Dim x As Integer = Math.Round(Math.Pow((erwartet * 20) / (Späher * 35), 3 / 2) * Späher)
            ' berichtText holds the complete report text before bericht is created and shown modally
            ' at the end.
            berichtText = "Sie verlieren " & x & " Späher."

            If x < Späher Then
                berichtText = berichtText & vbCrLf & "Aber einige kehren zurück!" & vbCrLf & "Von den " & Späher & " geschickten kehren " & Späher - x & " zurück."
            End If
            If x >= Späher Then ' eher unnötig
                berichtText = berichtText & vbCrLf & "Was dann ja wohl alle wären... schicken Sie mehr Späher!"
            End If
        Else
            ' This branch is also taken on a tie and when nothing is sent; in that case the text
            ' reports 0 scouts lost.
            berichtText = "Sie verlieren alle " & Späher & " Späher!"
        End If
        ' The suggested minimum is erwartet × 20 / 35 plus one, rounded: for 10 expected, 5.71 + 1
        ' = 6.71 rounds to 7.
        berichtText = berichtText & vbCrLf & vbCrLf & "Sie wären mit minimal " & Math.Round(erwartet * 20 / 35 + 1) & " Spähern ausgekommen!"
        bericht = New bericht
        bericht.ShowDialog()
    End Sub

    ''' <summary>
    ''' Battle of the attacker's army against the defender and the support armies whose box is
    ''' checked. Losses go into the loss boxes of every army that took part, the summary into
    ''' bericht.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both tribes are required because both indexes are used as array indexes below: the
        ' attacker's in armee and the defender's in the wall table.
        If ComboBox1.SelectedIndex < 0 Or ComboBox2.SelectedIndex < 0 Then
            MsgBox("Bitte wählen Sie das Volk des Angreifers und des Verteidigers aus!")
            Exit Sub
        End If
        ' Every array below is indexed by army in the same way: 0 is the attacker, 1 the defender,
        ' and 2 and 3 the two support armies. armeen supplies the names for the report.
        Dim armeen() As String = {"Angreifer", "Verteidiger", "Unterstützung 1", "Unterstützung 2"}
        Dim volk() As ComboBox = {ComboBox1, ComboBox2, ComboBox3, ComboBox4}
        ' A support army takes part only when its box is checked and its tribe is chosen.
        Dim dabei() As Boolean = {True, True, CheckBox5.Checked And ComboBox3.SelectedIndex >= 0, CheckBox6.Checked And ComboBox4.SelectedIndex >= 0}
        ' Each row holds the ten unit-slot count boxes of one panel in slot order, which armee and
        ' the loss loop both rely on.
        Dim anzahl()() As TextBox = {New TextBox() {txtA1, txtA2, txtA3, txtA4, txtA5, TXTA6, TxtA7, TxtA8, TXTA9, TXTA10}, _
            New TextBox() {TXTV1, TXTV2, TXTV3, TXTV4, TXTV5, TXTV6, TXTV7, TXTV8, TXTV9, TXTV10}, _
            New TextBox() {TXTV21, TXTV22, TXTV23, TXTV24, TXTV25, TXTV26, TXTV27, TXTV28, TXTV29, TXTV210}, _
            New TextBox() {TXTV31, TXTV32, TXTv33, TXTV34, TXTV35, TXTV36, TXTV37, TXTV38, TXTV39, TXTV310}}
        ' Upgrade levels per slot, with the same layout as anzahl; armee scales each slot's count
        ' by them.
        Dim stufe()() As TextBox = {New TextBox() {TXTAS1, TXTAS2, txtAS3, TXTAs4, TXTAs5, TXTAS6, TXTAs7, TXTAs8, TXTAs9, TXTAS10}, _
            New TextBox() {TXTVS1, TXTVS2, TXTVS3, TXTVS4, TXTVS5, TXTVS6, TXTVS7, TXTVS8, TXTVS9, TXTVS10}, _
            New TextBox() {TXTVS21, TXTVS22, TXTVS23, TXTVS24, TXTVS25, TXTVS26, TXTVS27, TXTVS28, TXTVS29, TXTVS210}, _
            New TextBox() {TXTVS31, TXTVS32, TXTVS33, TXTVS34, TXTVS35, TXTVS36, TXTVS37, TXTVS38, TXTVS39, TXTVS310}}
        ' The loss boxes are written by the loss loop, only for participating armies, and are not
        ' read in this method.
        Dim verlust()() As TextBox = {New TextBox() {TXTAV1, TXTAv2, TXTAV3, TXTAV4, TXTAV5, TXTAV6, TXTAV7, TXTAV8, TXTAV9, TXTAV10}, _
            New TextBox() {TXTVV1, TXTVV2, TXTVV3, TXTVV4, TXTVV5, TXTVV6, TXTVV7, TXTVV8, TXTVV9, TXTVV10}, _
            New TextBox() {TXTVV21, TXTVV22, TXTVV23, TXTVV24, TXTVV25, TXTVV26, TXTVV27, TXTVV28, TXTVV29, TXTVV210}, _
            New TextBox() {TXTVV31, TXTVV32, TXTVV33, TXTVV34, TXTVV35, TXTVV36, TXTVV37, TXTVV38, TXTVV39, TXTVV310}}
        Dim held() As CheckBox = {CheckBox1, CheckBox2, CheckBox3, CheckBox4}
        ' For each army, the hero fields in the order armee reads them: flat attack, flat infantry
        ' defence, flat cavalry defence, attack percentage and defence percentage.
        Dim heldwerte()() As TextBox = {New TextBox() {TXToffhoff, TXToffhdeffi, TXToffhdeffk, TXToffhoffp, TXToffhdeffp}, _
            New TextBox() {TXTDeffhoff, TXTDEFFhdeffi, TXTdeffhdeffk, txtdeffhfoffp, TXTdeffhdeffp}, _
            New TextBox() {TXTDEFFHOFF2, TXTDEFFHDEFFI2, TXTDEFFHDEFFK2, TXTDEFFHFOFFP2, TXTDEFFHDEFFP2}, _
            New TextBox() {TXTDEFFHOFF3, TXTDEFFHDEFFi3, TXTDEFFHDEFFK3, TXTDEFFHFOFFp3, TXTDEFFHDEFFp3}}
        ' Rows of armies that do not take part stay Nothing, so every later use of werte is either
        ' guarded by dabei or concerns the attacker, who always takes part.
        Dim werte(3)() As Double
        Dim p, i As Short
        For p = 0 To 3
            If dabei(p) Then werte(p) = armee(volk(p).SelectedIndex, anzahl(p), stufe(p), held(p), heldwerte(p))
        Next

        ' The attack total is infantry attack plus cavalry attack of the attacker alone; support
        ' armies contribute only defence.
        Dim angriff As Double = werte(0)(0) + werte(0)(1)
        ' Share of the attack made by infantry; an army without attack counts as infantry.
        Dim infanterie As Double = 1
        ' Example: 600 infantry attack and 400 cavalry attack give a share of 0.6.
        If angriff > 0 Then infanterie = werte(0)(0) / angriff
        Dim verteidigung As Double
        For p = 1 To 3
            ' Each defending army's two defence values are blended by that share: deffinf 1000 and
            ' deffkav 500 give 1000 × 0.6 + 500 × 0.4 = 800.
            If dabei(p) Then verteidigung = verteidigung + werte(p)(2) * infanterie + werte(p)(3) * (1 - infanterie)
        Next
        ' Wall bonus per level: römer 3 %, germane 2 %, gallier 2.5 %; then the palace's own
        ' defence and the base defence of 10.
        Dim mauer() As Double = {1.03, 1.02, 1.025}
        ' The wall factor follows the defender's tribe and multiplies only the troop sum. Because
        ' ^ binds tighter than *, the palace adds 2 × level². For example, a römer wall at level
        ' 10 gives 1.03 ^ 10 ≈ 1.344, and a palace at level 10 adds 200.
        verteidigung = verteidigung * mauer(ComboBox2.SelectedIndex) ^ Val(TXTMauer.Text) + 10 + 2 * Val(TXTPalast.Text) ^ 2
        ' Defence rises only when the TXTAEW value exceeds a positive TXTVEW value. It is
        ' multiplied by the fifth root of their ratio, capped at 1.5: a ratio of 2 gives about
        ' 1.149, and the cap applies from a ratio of about 7.6 upward.
        If Val(TXTAEW.Text) > Val(TXTVEW.Text) And Val(TXTVEW.Text) > 0 Then
            verteidigung = verteidigung * Math.Min((Val(TXTAEW.Text) / Val(TXTVEW.Text)) ^ 0.2, 1.5)
        End If

        ' As in the scout fight, the winner's losses grow with (weaker / stronger) ^ 1.5.
        Dim gewonnen As Boolean = angriff > verteidigung
        Dim x As Double
        ' A tie counts as a win for the defender. x is the weaker side divided by the stronger
        ' side, raised to 1.5, so it lies between 0 and 1 for positive strengths; an attack of 0
        ' gives x = 0.
        If gewonnen Then
            x = (verteidigung / angriff) ^ 1.5
        Else
            x = (angriff / verteidigung) ^ 1.5
        End If
        Dim sieger, verlierer As Double
        ' With RadioButton1 checked, the winner loses the share x and the loser loses everything;
        ' otherwise the two shares add up to 1. Example with x = 0.25: 25 % and 100 % in the first
        ' case, 20 % and 80 % in the second.
        If RadioButton1.Checked Then
            sieger = x
            verlierer = 1
        Else
            sieger = x / (1 + x)
            verlierer = 1 / (1 + x)
        End If

        ' The report starts with the rounded totals and the winner, followed by one line of ten
        ' slot losses for each participating army.
        berichtText = "Angriff: " & Math.Round(angriff) & vbCrLf & "Verteidigung: " & Math.Round(verteidigung) & vbCrLf
        If gewonnen Then
            berichtText = berichtText & "Der Angreifer gewinnt!"
        Else
            berichtText = berichtText & "Der Verteidiger gewinnt!"
        End If
        For p = 0 To 3
            If dabei(p) Then
                Dim anteil As Double = verlierer
                ' p = 0 is True only for the attacker, so this comparison gives the attacker the
                ' winner's share when the attack won, and gives every defending army the winner's
                ' share when it failed.
                If gewonnen = (p = 0) Then anteil = sieger
                berichtText = berichtText & vbCrLf & vbCrLf & "Verluste " & armeen(p) & ":"
                For i = 0 To 9
                    ' Losses are rounded per slot from the entered count, not from the
                    ' upgrade-scaled amount used in armee. For example, 33 units at a share of 0.2
                    ' give 6.6, shown as 7.
                    verlust(p)(i).Text = Math.Round(Val(anzahl(p)(i).Text) * anteil)
                    berichtText = berichtText & " " & verlust(p)(i).Text
                Next
            End If
        Next
        Dim bericht As New bericht
        bericht.ShowDialog()
    End Sub

    ''' <summary>
    ''' Infantry attack, cavalry attack, defence against infantry and defence against cavalry of
    ''' one panel's army. Volk is 0 römer, 1 germane, 2 gallier; each upgrade level adds 1.5 %.
    ''' </summary>
    Function armee(ByVal volk As Short, ByVal anzahl() As TextBox, ByVal stufe() As TextBox, ByVal held As CheckBox, ByVal heldwerte() As TextBox) As Double()
        ' The tribe index selects the unit table. Each of the ten slots reads off, deffinf and
        ' deffkav from its Truppe, so every tribe array must hold at least ten entries.
        Dim einheiten()() As Truppe = {römer, germane, gallier}
        ' Cavalry are the slots from this one up to slot 6 (1-based).
        Dim ersterReiter() As Short = {4, 5, 3}
        Dim w(3) As Double
        Dim i As Short
        For i = 0 To 9
            ' The upgrade level scales the count before it is multiplied by the unit values: 10
            ' units at level 10 count as 10 × 1.015 ^ 10 ≈ 11.6.
            Dim menge As Double = Val(anzahl(i).Text) * 1.015 ^ Val(stufe(i).Text)
            ' For germane, slot indexes 4 and 5 (slots 5 and 6) go to cavalry attack. Every other
            ' slot goes to infantry attack, including slots 7 to 10.
            If i + 1 >= ersterReiter(volk) And i + 1 <= 6 Then
                w(1) = w(1) + menge * einheiten(volk)(i).off
            Else
                w(0) = w(0) + menge * einheiten(volk)(i).off
            End If
            ' Every slot adds to both defence values, whether it attacks as infantry or as
            ' cavalry.
            w(2) = w(2) + menge * einheiten(volk)(i).deffinf
            w(3) = w(3) + menge * einheiten(volk)(i).deffkav
        Next
        ' The flat hero values are added before the percentages, so the bonus applies to them too,
        ' and the hero's flat attack always counts as infantry. Example: an infantry attack of
        ' 1000 plus 100 with 10 % gives 1210.
        If held.Checked Then
            w(0) = w(0) + Val(heldwerte(0).Text)
            w(2) = w(2) + Val(heldwerte(1).Text)
            w(3) = w(3) + Val(heldwerte(2).Text)
            ' One pass per pair: i = 0 scales infantry attack and defence against infantry, and i
            ' = 1 scales cavalry attack and defence against cavalry.
            For i = 0 To 1
                w(i) = w(i) * (1 + Val(heldwerte(3).Text) / 100)
                w(i + 2) = w(i + 2) * (1 + Val(heldwerte(4).Text) / 100)
            Next
        End If
        Return w
    End Function

    ''' <summary>
    ''' This is the first support panel, so bilder gets panel number 3.
    ''' </summary>
    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Call bilder(ComboBox3.SelectedIndex, 3)
        ' False here selects the Label30 to Label39 row in tools2. ComboBox4 passes True for the
        ' Label43 to Label52 row.
        Call tools2(ComboBox3.SelectedIndex, False)
    End Sub

    ''' <summary>
    ''' This is the second support panel, so bilder gets panel number 4.
    ''' </summary>
    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Call bilder(ComboBox4.SelectedIndex, 4)
        Call tools2(ComboBox4.SelectedIndex, True)
    End Sub

    ''' <summary>
    ''' Katta is shown modally, so this form waits until it closes.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim fenster As New Katta
        fenster.ShowDialog()
    End Sub
End Class
