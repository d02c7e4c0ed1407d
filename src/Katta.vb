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
        Dim kattas As Integer
        Dim wsv As Short
        Dim wsa As Short
        Dim wsw As Short
        Dim bez As String
        Dim prob As Double
        Dim gebz As Short
        Dim gebz2 As Short

        kattas = Convert.ToInt32(NUk.Value)
        wsv = Convert.ToInt16(NUV.Value)
        wsa = Convert.ToInt16(NUA.Value)
        ' Order matters: each later check overrides the ones before it.
        If wsa <> 0 And wsv <> 0 Then
            ' If the defender has 200 and the attacker 100, the factor is 2^-0.3, about 0.81.
            prob = (wsv / wsa) ^ (-0.3)
        End If
        If wsa = 0 Then
            prob = 1
        End If
        If wsv = 0 Then
            prob = 2
        End If
        ' This runs last, so equal populations, including both zero, always give 1.
        If wsa = wsv Then
            prob = 1
        End If

        Dim katz As Integer
        gebz = Convert.ToInt16(NUZ.Value)
        wsw = Convert.ToInt16(NUw.Value)
        ' The check runs before any label changes. With zero catapults the square root below would
        ' be taken of -0.75.
        If kattas = 0 Or gebz = 0 Then
            MsgBox("Sie müssen mindestens Ziel und geschickte Kattapulte eingeben!")
            Exit Sub
        End If
        ' Level 10, weapon 0, factor 1: 111 / 8 = 13.875, rounded up to 14.
        katz = Math.Ceiling(prob * ((gebz ^ 2 + gebz + 1) / (1.0205 ^ wsw * 8)))
        ' This inverts the line above: 14 catapults give floor(-0.5 + sqrt(111.25)) = 10.
        gebz2 = Math.Floor(-0.5 + Math.Sqrt(-0.75 + 8 * 1.0205 ^ wsw * (kattas / prob)))

        If kattas >= katz Then
            Label7.Text = "Sie zerstören das feindliche Gebäude!"
        Else
            Label7.Text = "Sie beschädigen das Gebäude nur zum Teil!"
        End If

        bez = bez & vbNewLine
        bez = bez & "Diese " & kattas & " Katapulte reichen aus, um ein Gebäude Stufe " & gebz2 & " zu zerstören."
        bez = bez & vbNewLine
        bez = bez & "Um das angegebene Gebäude Stufe " & gebz & " zu zerstören, würden ca. " & katz & " Katapulte benötigt."

        Label6.Text = bez
    End Sub
End Class
