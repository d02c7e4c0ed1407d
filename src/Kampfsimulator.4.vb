Partial Public Class Kampfsimulator
    Inherits System.Windows.Forms.Form

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' This box uses slot 1 of bilder and the Label1 to Label10 tooltip row. ComboBox2 below
        ' uses slot 2 and the label11 to Label20 row.
        Call bilder(ComboBox1.SelectedIndex, 1)
        Call tools(ComboBox1.SelectedIndex, True)
    End Sub

    ''' <summary>
    ''' Sets the unit-name tooltips for one side. angr True fills Label1 to Label10 and False fills
    ''' label11 to Label20. volk 0 picks römer and 1 picks germane. Any other value, including -1
    ''' when nothing is selected, picks gallier. Each array needs entries at index 0 to 9.
    ''' SelectedIndex is narrowed to Int16 when passed in.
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

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Call bilder(ComboBox2.SelectedIndex, 2)
        Call tools(ComboBox2.SelectedIndex, False)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim Späher As Integer
        Dim caballero As Integer
        ' Val reads only a leading number, so text or a cancelled box (empty string) becomes 0,
        ' and a fraction is rounded when stored in the Integer. With 0 sent and a non-negative
        ' expected count, the check below is false, so the division there never sees 0 sent.
        Späher = Val(InputBox("Wieviele Späher wollen Sie verschicken?", "Späherkampf", "0"))
        caballero = Val(InputBox("Wieviele Späher erwarten Sie im feindlichen Dorf?", "Späherkampf", "0"))
        Dim bericht As bericht
        ' Each sent scout counts 35 and each expected scout counts 20. Scouts come back only when
        ' the sent total is strictly larger, so equal totals fall to the total-loss branch below.
        If Späher * 35 > caballero * 20 Then
            ' Losses grow with the defence-to-attack ratio raised to 3/2. Example: 10 sent against
            ' 10 expected gives 200 / 350 = 0.571, raised to 1.5 is 0.432, times 10 rounds to 4
            ' lost and 6 back. Math.Round sends an exact half to the even neighbour.
            Dim x As Integer = Math.Round(Math.Pow((caballero * 20) / (Späher * 35), 3 / 2) * Späher)
            ' space holds the complete report text before bericht is created and shown modally at
            ' the end.
            space = "Sie verlieren " & x & " Späher."

            If x < Späher Then
                space = space & vbCrLf & "Aber einige kehren zurück!" & vbCrLf & "Von den " & Späher & " geschickten kehren " & Späher - Val(x) & " zurück."
            End If
            ' The ratio is below 1 in this branch, so x can equal the number sent only when
            ' rounding lifts a near-total loss up to it.
            If x >= Späher Then ' eher unnötig
                space = space & vbCrLf & "Was dann ja wohl alle wären... schicken Sie mehr Späher!"
            End If
        Else
            space = "Sie verlieren alle " & Späher & " Späher!"
        End If
        ' The +1 keeps the result strictly above the break-even point of the check above. Example:
        ' 10 expected gives 200 / 35 + 1 = 6.71, rounded to 7, and 7 * 35 = 245 exceeds 200. With
        ' 0 expected it reports 1.
        space = space & vbCrLf & vbCrLf & "Sie wären mit minimal " & Math.Round(caballero * 20 / 35 + 1) & " Spähern ausgekommen!"
        bericht = New bericht
        bericht.ShowDialog()
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Call bilder(ComboBox3.SelectedIndex, 3)
        ' False here selects the Label30 to Label39 row in tools2. ComboBox4 passes True for the
        ' Label43 to Label52 row.
        Call tools2(ComboBox3.SelectedIndex, False)
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Call bilder(ComboBox4.SelectedIndex, 4)
        Call tools2(ComboBox4.SelectedIndex, True)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim some As New Katta
        some.ShowDialog()
    End Sub
End Class
