''' <summary>
''' A dialog that estimates what a catapult attack can destroy. Clicking Button1 reads five numeric
''' inputs, turns the defender and attacker population counts into a factor, and computes two
''' results: how many catapults the target level needs, and the highest level the sent catapults can
''' destroy. It writes a verdict to Label7 and the details to Label6. Nothing is kept between
''' clicks.
''' </summary>
Public Class Katta
  Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

  Public Sub New()
    MyBase.New()

    'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
    InitializeComponent()

    'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

  End Sub

#End Region

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim katapulte As Integer
        Dim einwohnerVerteidiger As Short
        Dim einwohnerAngreifer As Short
        Dim waffenstufe As Short
        Dim meldung As String
        Dim faktor As Double
        Dim stufe As Short
        Dim zerstörbar As Short

        katapulte = Convert.ToInt32(NUk.Value)
        einwohnerVerteidiger = Convert.ToInt16(NUV.Value)
        einwohnerAngreifer = Convert.ToInt16(NUA.Value)
        ' The checks run in this order, so later ones override earlier ones. If the defender count
        ' is 0, the factor is 2. If the counts are equal, including both 0, the factor is 1.
        ' Example: 100 defenders and 200 attackers give 0.5^-0.3 ≈ 1.23.
        If einwohnerAngreifer <> 0 And einwohnerVerteidiger <> 0 Then
            faktor = (einwohnerVerteidiger / einwohnerAngreifer) ^ (-0.3)
        End If
        If einwohnerAngreifer = 0 Then
            faktor = 1
        End If
        If einwohnerVerteidiger = 0 Then
            faktor = 2
        End If
        If einwohnerAngreifer = einwohnerVerteidiger Then
            faktor = 1
        End If

        Dim benötigt As Integer
        stufe = Convert.ToInt16(NUZ.Value)
        waffenstufe = Convert.ToInt16(NUw.Value)
        ' This check only runs after the factor is computed. Without it, a zero level or zero
        ' catapults would yield meaningless results.
        If katapulte = 0 Or stufe = 0 Then
            MsgBox("Sie müssen mindestens Ziel und geschickte Kattapulte eingeben!")
            Exit Sub
        End If
        ' For level 10, weapon level 0 and factor 1: (100+10+1)/8 = 13.875, which rounds up to 14
        ' catapults.
        benötigt = Math.Ceiling(faktor * ((stufe ^ 2 + stufe + 1) / (1.0205 ^ waffenstufe * 8)))
        ' This inverts the formula above by solving s²+s+1 = 8·1.0205^w·k/f for s and rounding
        ' down. With 14 catapults, w 0 and f 1: sqrt(111.25) − 0.5 ≈ 10.05, so level 10.
        zerstörbar = Math.Floor(-0.5 + Math.Sqrt(-0.75 + 8 * 1.0205 ^ waffenstufe * (katapulte / faktor)))

        If katapulte >= benötigt Then
            Label7.Text = "Sie zerstören das feindliche Gebäude!"
        Else
            Label7.Text = "Sie beschädigen das Gebäude nur zum Teil!"
        End If

        ' The message begins with a line break, so both sentences sit on their own lines in
        ' Label6.
        meldung = meldung & vbNewLine
        meldung = meldung & "Diese " & katapulte & " Katapulte reichen aus, um ein Gebäude Stufe " & zerstörbar & " zu zerstören."
        meldung = meldung & vbNewLine
        meldung = meldung & "Um das angegebene Gebäude Stufe " & stufe & " zu zerstören, würden ca. " & benötigt & " Katapulte benötigt."

        Label6.Text = meldung
    End Sub
End Class
