Module StartTests
    ''' <summary>
    ''' S1, S2: the start form loads the troop data, each button opens its tool and hides the
    ''' start form, and closing the tool shows it again.
    ''' </summary>
    Public Sub Startform_öffnet_jedes_Werkzeug_und_erscheint_wieder()
        Dim startform As Form1 = Start()
        Gleich("Legionär", römer(0).Name)
        Gleich("Keulenschwinger", germane(0).Name)
        Gleich("Häuptling", gallier(8).Name)
        IO.File.WriteAllText("savdaten", "http://tt.example/" & vbCrLf & "Max" & vbCrLf & Environment.CurrentDirectory)
        Dim knöpfe() As Button = {startform.Button1, startform.Button2, startform.Button3, startform.Button4, startform.Button5}
        Dim werkzeuge() As Type = {GetType(Kampfsimulator), GetType(Form3), GetType(Truppentool), GetType(signatur), GetType(wegberechner)}
        For i As Integer = 0 To 4
            Dim typ As Type = werkzeuge(i)
            knöpfe(i).PerformClick()
            Application.DoEvents()
            Dim werkzeug As Form = Application.OpenForms.Cast(Of Form)().Last(Function(f) f.GetType() Is typ)
            Gleich(True, werkzeug.Visible, werkzeuge(i).Name & " sichtbar")
            Gleich(False, startform.Visible, "Startform versteckt")
            werkzeug.Close()
            Application.DoEvents()
            Gleich(True, startform.Visible, "Startform wieder da")
        Next
    End Sub
End Module
