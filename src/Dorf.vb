Public Class Dorf

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    ''' <summary>
    ''' Entry count. Dorf_Load assigns it from edit.car and Button2_Click keeps it at the list's
    ''' count. The loops in Dorf_Load, Button3_Click and aktualisierer run up to it.
    ''' </summary>
    Dim zähler As Short

    ''' <summary>
    ''' Runs only when both Dorf.car and edit.car exist; otherwise the list starts empty. edit.car
    ''' holds the entry count as one text line, and Dorf.car holds the entries as fixed-size
    ''' records.
    ''' </summary>
    Private Sub Dorf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If System.IO.File.Exists("Dorf.car") = True Then
        Else
            Exit Sub
        End If
        If System.IO.File.Exists("edit.car") = True Then
        Else
            Exit Sub
        End If

        Dim filename As String
        Dim i As Short
        i = FreeFile()
        filename = "edit.car"
        FileOpen(i, filename, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
        zähler = LineInput(i)
        FileClose(i)
        filename = "Dorf.car"
        i = FreeFile()
        FileOpen(i, filename, OpenMode.Random, OpenAccess.Default, OpenShare.Default)
        Dim s As Short
        For s = 0 To zähler - 1
            ReDim Preserve dörfer(s)
            ' Random-mode record numbers start at 1, so array index s is record s + 1 (dörfer(0) is
            ' record 1).
            FileGet(i, dörfer(s), s + 1)
        Next
        FileClose(i)
        Call aktualisierer()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If txt1.Text <> "" And txt2.Text <> "" And txt3.Text <> "" And txt4.Text <> "" And txt5.Text <> "" And txt6.Text <> "" And txt7.Text <> "" And txt8.Text <> "" And txt9.Text <> "" Then
            ' The new entry takes index Items.Count. With 3 entries it goes to dörfer(3), matching
            ' its list position.
            ReDim Preserve dörfer(ListBox1.Items.Count)
            Try
                dörfer(ListBox1.Items.Count).name = txt1.Text
                dörfer(ListBox1.Items.Count).prodh = CInt(txt2.Text)
                dörfer(ListBox1.Items.Count).profl = CInt(txt3.Text)
                dörfer(ListBox1.Items.Count).prode = CInt(txt4.Text)
                dörfer(ListBox1.Items.Count).prodg = CInt(txt5.Text)
                dörfer(ListBox1.Items.Count).lagh = CInt(txt6.Text)
                dörfer(ListBox1.Items.Count).lagl = CInt(txt7.Text)
                dörfer(ListBox1.Items.Count).lage = CInt(txt8.Text)
                dörfer(ListBox1.Items.Count).lagg = CInt(txt9.Text)
                ' The name is added to the list only after every CInt succeeds. After a failed
                ' conversion the list count stays the same and the slot is emptied again, so a
                ' later delete does not shift it into the list and the next add reuses it.
                ListBox1.Items.Add(txt1.Text)
                zähler = ListBox1.Items.Count
            Catch ex As Exception
                dörfer(ListBox1.Items.Count) = New Dorfdaten
                MsgBox("Fehler! Haben Sie auch bei den Werten nur zahlen eingegeben?")
            End Try
        Else
            MsgBox("Sie müssen etwas in jedes Textfeld eingeben!")
        End If
    End Sub

    ''' <summary>
    ''' Besides filling the fields, this saves every listed entry and the count, the same way
    ''' closing does.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex < 0 Then
            Exit Sub
        End If

        txt1.Text = dörfer(ListBox1.SelectedIndex).name
        txt2.Text = CStr(dörfer(ListBox1.SelectedIndex).prodh)
        txt3.Text = CStr(dörfer(ListBox1.SelectedIndex).profl)
        txt4.Text = CStr(dörfer(ListBox1.SelectedIndex).prode)
        txt5.Text = CStr(dörfer(ListBox1.SelectedIndex).prodg)
        txt6.Text = CStr(dörfer(ListBox1.SelectedIndex).lagh)
        txt7.Text = CStr(dörfer(ListBox1.SelectedIndex).lagl)
        txt8.Text = CStr(dörfer(ListBox1.SelectedIndex).lage)
        txt9.Text = CStr(dörfer(ListBox1.SelectedIndex).lagg)
        Dim filename As String
        Dim i As Short
        i = FreeFile()
        filename = "Dorf.car"
        FileOpen(i, filename, OpenMode.Random, OpenAccess.Default, OpenShare.Default)
        Dim s As Short
        For s = 0 To ListBox1.Items.Count - 1
            FilePut(i, dörfer(s), s + 1)
        Next
        FileClose(i)
        i = FreeFile()
        filename = "edit.car"
        FileOpen(i, filename, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
        ' The count is written as text, so LineInput in Dorf_Load can read it back.
        Print(i, ListBox1.Items.Count)
        FileClose(i)
        If ListBox1.Items.Count = 0 Then
            Button3.Enabled = False
        End If
        If ListBox1.Items.Count > 0 Then
            Button3.Enabled = True
        End If

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If ListBox1.SelectedIndex <= -1 Then
            Exit Sub
        End If
        dörfer(ListBox1.SelectedIndex) = New Dorfdaten
        ' One slot past zähler keeps dörfer(a + 1) in range on the last pass. With zähler 3 and
        ' index 1 deleted, dörfer(2) moves to 1 and dörfer(3) moves to 2.
        ReDim Preserve dörfer(zähler)
        Dim a As Short
        For a = ListBox1.SelectedIndex To zähler - 1
            dörfer(a) = dörfer(a + 1)
        Next
        If ListBox1.Items.Count > 0 Then
            ListBox1.SelectedIndex = 0
        End If

        Call aktualisierer()
        If ListBox1.Items.Count = 0 Then
            Button3.Enabled = False
        End If

    End Sub
    Sub aktualisierer()
        ListBox1.Items.Clear()
        Dim s As Short
        For s = 0 To zähler - 1
            ' Only entries with a name are listed.
            If dörfer(s).name <> "" Then
                ListBox1.Items.Add(dörfer(s).name)
            End If
        Next
    End Sub

    Private Sub Dorf_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim filename As String
        Dim i As Short
        i = FreeFile()
        filename = "Dorf.car"
        FileOpen(i, filename, OpenMode.Random, OpenAccess.Default, OpenShare.Default)
        Dim s As Short
        For s = 0 To ListBox1.Items.Count - 1
            FilePut(i, dörfer(s), s + 1)
        Next
        FileClose(i)
        i = FreeFile()
        filename = "edit.car"
        FileOpen(i, filename, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
        Print(i, ListBox1.Items.Count)
        FileClose(i)
    End Sub

    ''' <summary>
    ''' Overwrites the selected entry only after a Yes. If no entry is selected or any field is
    ''' empty, nothing happens and no message is shown. A field that is not a number leaves the
    ''' entry as it was.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If ListBox1.SelectedIndex <= -1 Then
            Exit Sub
        End If
        Dim antwort As MsgBoxResult
        antwort = MsgBox("Wollen sie die Eigenschaft des ausgewählten Dorfes mit den unten eingegebenen Werten überschreiben?", MsgBoxStyle.YesNo)
        If antwort <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        If txt1.Text <> "" And txt2.Text <> "" And txt3.Text <> "" And txt4.Text <> "" And txt5.Text <> "" And txt6.Text <> "" And txt7.Text <> "" And txt8.Text <> "" And txt9.Text <> "" Then
            Try
                Dim neu As Dorfdaten = dörfer(ListBox1.SelectedIndex)
                neu.name = txt1.Text
                neu.prodh = CInt(txt2.Text)
                neu.profl = CInt(txt3.Text)
                neu.prode = CInt(txt4.Text)
                neu.prodg = CInt(txt5.Text)
                neu.lagh = CInt(txt6.Text)
                neu.lagl = CInt(txt7.Text)
                neu.lage = CInt(txt8.Text)
                neu.lagg = CInt(txt9.Text)
                dörfer(ListBox1.SelectedIndex) = neu

                aktualisierer()
            Catch ex As Exception
                MsgBox("Fehler! Haben Sie auch bei den Werten nur zahlen eingegeben?")
            End Try
        End If
    End Sub

End Class
