Partial Class Dorf
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    'Das Formular überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents txt3 As System.Windows.Forms.TextBox
    Friend WithEvents txt4 As System.Windows.Forms.TextBox
    Friend WithEvents txt5 As System.Windows.Forms.TextBox
    Friend WithEvents txt6 As System.Windows.Forms.TextBox
    Friend WithEvents txt8 As System.Windows.Forms.TextBox
    Friend WithEvents txt9 As System.Windows.Forms.TextBox
    Friend WithEvents txt7 As System.Windows.Forms.TextBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Dorf))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.txt2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txt4 = New System.Windows.Forms.TextBox
        Me.txt5 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt6 = New System.Windows.Forms.TextBox
        Me.txt8 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt9 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txt7 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(16, 16)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 95)
        Me.ListBox1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(40, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Ändern"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(184, 80)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 23)
        Me.Button2.TabIndex = 10
        Me.Button2.Text = "Hinzufügen"
        '
        'txt2
        '
        Me.txt2.Location = New System.Drawing.Point(120, 152)
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(48, 20)
        Me.txt2.TabIndex = 2
        Me.txt2.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Produktion Holz:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Produktion Lehm:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt3
        '
        Me.txt3.Location = New System.Drawing.Point(120, 176)
        Me.txt3.Name = "txt3"
        Me.txt3.Size = New System.Drawing.Size(48, 20)
        Me.txt3.TabIndex = 3
        Me.txt3.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 200)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Produktion Eisen:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt4
        '
        Me.txt4.Location = New System.Drawing.Point(120, 200)
        Me.txt4.Name = "txt4"
        Me.txt4.Size = New System.Drawing.Size(48, 20)
        Me.txt4.TabIndex = 4
        Me.txt4.Text = ""
        '
        'txt5
        '
        Me.txt5.Location = New System.Drawing.Point(120, 224)
        Me.txt5.Name = "txt5"
        Me.txt5.Size = New System.Drawing.Size(48, 20)
        Me.txt5.TabIndex = 5
        Me.txt5.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Produktion Getreide:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt6
        '
        Me.txt6.Location = New System.Drawing.Point(256, 152)
        Me.txt6.Name = "txt6"
        Me.txt6.Size = New System.Drawing.Size(48, 20)
        Me.txt6.TabIndex = 6
        Me.txt6.Text = ""
        '
        'txt8
        '
        Me.txt8.Location = New System.Drawing.Point(256, 200)
        Me.txt8.Name = "txt8"
        Me.txt8.Size = New System.Drawing.Size(48, 20)
        Me.txt8.TabIndex = 8
        Me.txt8.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(176, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Lager Eisen:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(176, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Lager Holz:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt9
        '
        Me.txt9.Location = New System.Drawing.Point(256, 224)
        Me.txt9.Name = "txt9"
        Me.txt9.Size = New System.Drawing.Size(48, 20)
        Me.txt9.TabIndex = 9
        Me.txt9.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(176, 224)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 23)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Lager Getreide:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(176, 176)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Lager Lehm:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt7
        '
        Me.txt7.Location = New System.Drawing.Point(256, 176)
        Me.txt7.Name = "txt7"
        Me.txt7.Size = New System.Drawing.Size(48, 20)
        Me.txt7.TabIndex = 7
        Me.txt7.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(176, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Name?"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt1
        '
        Me.txt1.Location = New System.Drawing.Point(176, 56)
        Me.txt1.Name = "txt1"
        Me.txt1.TabIndex = 1
        Me.txt1.Text = ""
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(184, 104)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 23)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "löschen"
        '
        'Dorf
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(312, 255)
        Me.Controls.Add(Me.txt1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txt2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txt3)
        Me.Controls.Add(Me.txt4)
        Me.Controls.Add(Me.txt5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt6)
        Me.Controls.Add(Me.txt8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txt7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Dorf"
        Me.ShowInTaskbar = False
        Me.Text = "Dorf"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
