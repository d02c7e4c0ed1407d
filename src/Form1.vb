Public Class Form1

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Fills römer, germane and gallier from Truppen.car: records 1 to 21, 22 to 42 and 43 to 63.
    ''' Without the file the three arrays stay empty.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not System.IO.File.Exists("Truppen.car") Then Exit Sub
        Dim tfil As Short
        Dim Code As Short
        tfil = FreeFile()
        FileOpen(tfil, "Truppen.car", OpenMode.Random)
        For Code = 0 To 20
            FileGet(tfil, römer(Code), Code + 1)
            FileGet(tfil, germane(Code), Code + 22)
            FileGet(tfil, gallier(Code), Code + 43)
        Next Code
        FileClose(tfil)
    End Sub

    ''' <summary>
    ''' Shows a tool and hides this form; the tool's Closing handler shows it again through
    ''' startfenster.
    ''' </summary>
    Sub öffnen(ByVal tool As System.Windows.Forms.Form)
        startfenster = Me
        tool.Show()
        Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        öffnen(New Kampfsimulator)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        öffnen(New Form3)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        öffnen(New Truppentool)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        öffnen(New signatur)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        öffnen(New wegberechner)
    End Sub
End Class
