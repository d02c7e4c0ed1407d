Partial Class wegberechner
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "

    'Die Dispose()-Methode überschreibt die Dispose()-Methode der Basisklasse, um nach ihrer eigenen Bereinigung auch die Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Verwenden Sie nicht den Code-Editor zur Bearbeitung.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents cb1 As System.Windows.Forms.ComboBox
    Friend WithEvents txta1 As System.Windows.Forms.TextBox
    Friend WithEvents txta2 As System.Windows.Forms.TextBox
    Friend WithEvents txtb2 As System.Windows.Forms.TextBox
    Friend WithEvents txtb1 As System.Windows.Forms.TextBox
    Friend WithEvents lb1 As System.Windows.Forms.ListBox
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents Rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtz1h As System.Windows.Forms.TextBox
    Friend WithEvents txtz1m As System.Windows.Forms.TextBox
    Friend WithEvents txtz1s As System.Windows.Forms.TextBox
    Friend WithEvents txtz3m As System.Windows.Forms.TextBox
    Friend WithEvents txtz3h As System.Windows.Forms.TextBox
    Friend WithEvents txtz3s As System.Windows.Forms.TextBox
    Friend WithEvents txt7m As System.Windows.Forms.TextBox
    Friend WithEvents txt4h As System.Windows.Forms.TextBox
    Friend WithEvents txt4m As System.Windows.Forms.TextBox
    Friend WithEvents txt4s As System.Windows.Forms.TextBox
    Friend WithEvents chb1 As System.Windows.Forms.CheckBox
    Friend WithEvents txt5m As System.Windows.Forms.TextBox
    Friend WithEvents txt5h As System.Windows.Forms.TextBox
    Friend WithEvents txt5s As System.Windows.Forms.TextBox
    Friend WithEvents txt6h As System.Windows.Forms.TextBox
    Friend WithEvents txt6s As System.Windows.Forms.TextBox
    Friend WithEvents txt6m As System.Windows.Forms.TextBox
    Friend WithEvents txt7s As System.Windows.Forms.TextBox
    Friend WithEvents txt7h As System.Windows.Forms.TextBox
    Friend WithEvents chb3 As System.Windows.Forms.CheckBox
    Friend WithEvents chb2 As System.Windows.Forms.CheckBox
    Friend WithEvents chb4 As System.Windows.Forms.CheckBox
    Friend WithEvents CB3 As System.Windows.Forms.ComboBox
    Friend WithEvents chbT As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ChbS As System.Windows.Forms.CheckBox
    Friend WithEvents cb2 As System.Windows.Forms.ListBox
    Friend WithEvents cb4 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(wegberechner))
        Me.cb1 = New System.Windows.Forms.ComboBox
        Me.txta1 = New System.Windows.Forms.TextBox
        Me.txta2 = New System.Windows.Forms.TextBox
        Me.txtb2 = New System.Windows.Forms.TextBox
        Me.txtb1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lb1 = New System.Windows.Forms.ListBox
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.Rb2 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtz1h = New System.Windows.Forms.TextBox
        Me.txtz1m = New System.Windows.Forms.TextBox
        Me.txtz1s = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cb2 = New System.Windows.Forms.ListBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.txtz3m = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtz3h = New System.Windows.Forms.TextBox
        Me.txtz3s = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cb4 = New System.Windows.Forms.ComboBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.txt7m = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txt4h = New System.Windows.Forms.TextBox
        Me.txt4m = New System.Windows.Forms.TextBox
        Me.txt4s = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.chb1 = New System.Windows.Forms.CheckBox
        Me.txt5m = New System.Windows.Forms.TextBox
        Me.txt5h = New System.Windows.Forms.TextBox
        Me.txt5s = New System.Windows.Forms.TextBox
        Me.txt6h = New System.Windows.Forms.TextBox
        Me.txt6s = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txt6m = New System.Windows.Forms.TextBox
        Me.txt7s = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt7h = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.chb3 = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.chb2 = New System.Windows.Forms.CheckBox
        Me.chb4 = New System.Windows.Forms.CheckBox
        Me.CB3 = New System.Windows.Forms.ComboBox
        Me.chbT = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ChbS = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'cb1
        '
        Me.cb1.Enabled = False
        Me.cb1.Location = New System.Drawing.Point(128, 24)
        Me.cb1.Name = "cb1"
        Me.cb1.Size = New System.Drawing.Size(121, 21)
        Me.cb1.TabIndex = 9
        Me.cb1.Text = "bitte auswählen"
        '
        'txta1
        '
        Me.txta1.Location = New System.Drawing.Point(48, 32)
        Me.txta1.Name = "txta1"
        Me.txta1.Size = New System.Drawing.Size(40, 20)
        Me.txta1.TabIndex = 1
        Me.txta1.Text = "0"
        Me.txta1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txta2
        '
        Me.txta2.Location = New System.Drawing.Point(88, 32)
        Me.txta2.Name = "txta2"
        Me.txta2.Size = New System.Drawing.Size(40, 20)
        Me.txta2.TabIndex = 2
        Me.txta2.Text = "0"
        Me.txta2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtb2
        '
        Me.txtb2.Location = New System.Drawing.Point(88, 56)
        Me.txtb2.Name = "txtb2"
        Me.txtb2.Size = New System.Drawing.Size(40, 20)
        Me.txtb2.TabIndex = 4
        Me.txtb2.Text = "0"
        Me.txtb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtb1
        '
        Me.txtb1.Location = New System.Drawing.Point(48, 56)
        Me.txtb1.Name = "txtb1"
        Me.txtb1.Size = New System.Drawing.Size(40, 20)
        Me.txtb1.TabIndex = 3
        Me.txtb1.Text = "0"
        Me.txtb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Von"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Nach"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lb1
        '
        Me.lb1.Enabled = False
        Me.lb1.HorizontalScrollbar = True
        Me.lb1.Location = New System.Drawing.Point(128, 48)
        Me.lb1.Name = "lb1"
        Me.lb1.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.lb1.Size = New System.Drawing.Size(120, 69)
        Me.lb1.TabIndex = 11
        '
        'RB1
        '
        Me.RB1.Checked = True
        Me.RB1.Enabled = False
        Me.RB1.Location = New System.Drawing.Point(8, 24)
        Me.RB1.Name = "RB1"
        Me.RB1.TabIndex = 8
        Me.RB1.TabStop = True
        Me.RB1.Text = "einzelne Truppe"
        '
        'Rb2
        '
        Me.Rb2.Enabled = False
        Me.Rb2.Location = New System.Drawing.Point(8, 48)
        Me.Rb2.Name = "Rb2"
        Me.Rb2.Size = New System.Drawing.Size(112, 24)
        Me.Rb2.TabIndex = 10
        Me.Rb2.Text = "mehrere Truppen"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 80)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 40)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Wie lange brauchen Sie?"
        '
        'txtz1h
        '
        Me.txtz1h.Location = New System.Drawing.Point(80, 32)
        Me.txtz1h.Name = "txtz1h"
        Me.txtz1h.Size = New System.Drawing.Size(24, 20)
        Me.txtz1h.TabIndex = 13
        Me.txtz1h.Text = "00"
        Me.txtz1h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtz1m
        '
        Me.txtz1m.Location = New System.Drawing.Point(112, 32)
        Me.txtz1m.Name = "txtz1m"
        Me.txtz1m.Size = New System.Drawing.Size(24, 20)
        Me.txtz1m.TabIndex = 14
        Me.txtz1m.Text = "00"
        Me.txtz1m.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtz1s
        '
        Me.txtz1s.Location = New System.Drawing.Point(144, 32)
        Me.txtz1s.Name = "txtz1s"
        Me.txtz1s.Size = New System.Drawing.Size(24, 20)
        Me.txtz1s.TabIndex = 15
        Me.txtz1s.Text = "00"
        Me.txtz1s.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(104, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 23)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = ":"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(136, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(8, 23)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = ":"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(72, 56)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 40)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "Was kommt?"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(16, 312)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(264, 23)
        Me.Button3.TabIndex = 17
        Me.Button3.Text = "Turnierplatz berechnen (Angriff erfolgte bereits)"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(16, 336)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(264, 40)
        Me.Button4.TabIndex = 18
        Me.Button4.Text = "Turnierplatz bestimmen (mehrere Laufende Angriffe nötig)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cb2)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.txtz3m)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtz3h)
        Me.GroupBox1.Controls.Add(Me.txtz3s)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Location = New System.Drawing.Point(304, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(168, 280)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Turnierplatz berechnen"
        Me.GroupBox1.Visible = False
        '
        'cb2
        '
        Me.cb2.Location = New System.Drawing.Point(16, 96)
        Me.cb2.Name = "cb2"
        Me.cb2.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.cb2.Size = New System.Drawing.Size(136, 134)
        Me.cb2.TabIndex = 17
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(48, 240)
        Me.Button6.Name = "Button6"
        Me.Button6.TabIndex = 16
        Me.Button6.Text = "Berechnen"
        '
        'txtz3m
        '
        Me.txtz3m.Location = New System.Drawing.Point(72, 40)
        Me.txtz3m.Name = "txtz3m"
        Me.txtz3m.Size = New System.Drawing.Size(24, 20)
        Me.txtz3m.TabIndex = 11
        Me.txtz3m.Text = "00"
        Me.txtz3m.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 16)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Wie lang ist die Laufzeit?"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtz3h
        '
        Me.txtz3h.Location = New System.Drawing.Point(40, 40)
        Me.txtz3h.Name = "txtz3h"
        Me.txtz3h.Size = New System.Drawing.Size(24, 20)
        Me.txtz3h.TabIndex = 12
        Me.txtz3h.Text = "00"
        Me.txtz3h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtz3s
        '
        Me.txtz3s.Location = New System.Drawing.Point(104, 40)
        Me.txtz3s.Name = "txtz3s"
        Me.txtz3s.Size = New System.Drawing.Size(24, 20)
        Me.txtz3s.TabIndex = 10
        Me.txtz3s.Text = "00"
        Me.txtz3s.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(96, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 23)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = ":"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(64, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 23)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = ":"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 16)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Was wurde dabei geschickt?"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(80, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(96, 16)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Laufzeit eintragen"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cb4)
        Me.GroupBox2.Controls.Add(Me.Button5)
        Me.GroupBox2.Controls.Add(Me.txt7m)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txt4h)
        Me.GroupBox2.Controls.Add(Me.txt4m)
        Me.GroupBox2.Controls.Add(Me.txt4s)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.chb1)
        Me.GroupBox2.Controls.Add(Me.txt5m)
        Me.GroupBox2.Controls.Add(Me.txt5h)
        Me.GroupBox2.Controls.Add(Me.txt5s)
        Me.GroupBox2.Controls.Add(Me.txt6h)
        Me.GroupBox2.Controls.Add(Me.txt6s)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.txt6m)
        Me.GroupBox2.Controls.Add(Me.txt7s)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txt7h)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.chb3)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.chb2)
        Me.GroupBox2.Controls.Add(Me.chb4)
        Me.GroupBox2.Location = New System.Drawing.Point(296, 48)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 264)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Turnierplatz erraten"
        Me.GroupBox2.Visible = False
        '
        'cb4
        '
        Me.cb4.Items.AddRange(New System.Object() {"Römer", "Gallier", "Germanen"})
        Me.cb4.Location = New System.Drawing.Point(32, 24)
        Me.cb4.Name = "cb4"
        Me.cb4.Size = New System.Drawing.Size(128, 21)
        Me.cb4.TabIndex = 23
        Me.cb4.Text = "feindliches Volk"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(24, 224)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(152, 32)
        Me.Button5.TabIndex = 22
        Me.Button5.Text = "Fertig"
        '
        'txt7m
        '
        Me.txt7m.Location = New System.Drawing.Point(112, 184)
        Me.txt7m.Name = "txt7m"
        Me.txt7m.Size = New System.Drawing.Size(24, 20)
        Me.txt7m.TabIndex = 16
        Me.txt7m.Text = "00"
        Me.txt7m.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(168, 32)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Ankreuzen und Laufzeiten eingeben"
        '
        'txt4h
        '
        Me.txt4h.Location = New System.Drawing.Point(80, 88)
        Me.txt4h.Name = "txt4h"
        Me.txt4h.Size = New System.Drawing.Size(24, 20)
        Me.txt4h.TabIndex = 17
        Me.txt4h.Text = "00"
        Me.txt4h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt4m
        '
        Me.txt4m.Location = New System.Drawing.Point(112, 88)
        Me.txt4m.Name = "txt4m"
        Me.txt4m.Size = New System.Drawing.Size(24, 20)
        Me.txt4m.TabIndex = 16
        Me.txt4m.Text = "00"
        Me.txt4m.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt4s
        '
        Me.txt4s.Location = New System.Drawing.Point(144, 88)
        Me.txt4s.Name = "txt4s"
        Me.txt4s.Size = New System.Drawing.Size(24, 20)
        Me.txt4s.TabIndex = 15
        Me.txt4s.Text = "00"
        Me.txt4s.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(136, 88)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 23)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = ":"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(104, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 23)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = ":"
        '
        'chb1
        '
        Me.chb1.Location = New System.Drawing.Point(40, 88)
        Me.chb1.Name = "chb1"
        Me.chb1.TabIndex = 21
        Me.chb1.Text = "1:"
        '
        'txt5m
        '
        Me.txt5m.Location = New System.Drawing.Point(112, 120)
        Me.txt5m.Name = "txt5m"
        Me.txt5m.Size = New System.Drawing.Size(24, 20)
        Me.txt5m.TabIndex = 16
        Me.txt5m.Text = "00"
        Me.txt5m.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt5h
        '
        Me.txt5h.Location = New System.Drawing.Point(80, 120)
        Me.txt5h.Name = "txt5h"
        Me.txt5h.Size = New System.Drawing.Size(24, 20)
        Me.txt5h.TabIndex = 17
        Me.txt5h.Text = "00"
        Me.txt5h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt5s
        '
        Me.txt5s.Location = New System.Drawing.Point(144, 120)
        Me.txt5s.Name = "txt5s"
        Me.txt5s.Size = New System.Drawing.Size(24, 20)
        Me.txt5s.TabIndex = 15
        Me.txt5s.Text = "00"
        Me.txt5s.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt6h
        '
        Me.txt6h.Location = New System.Drawing.Point(80, 152)
        Me.txt6h.Name = "txt6h"
        Me.txt6h.Size = New System.Drawing.Size(24, 20)
        Me.txt6h.TabIndex = 17
        Me.txt6h.Text = "00"
        Me.txt6h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt6s
        '
        Me.txt6s.Location = New System.Drawing.Point(144, 152)
        Me.txt6s.Name = "txt6s"
        Me.txt6s.Size = New System.Drawing.Size(24, 20)
        Me.txt6s.TabIndex = 15
        Me.txt6s.Text = "00"
        Me.txt6s.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(136, 152)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(32, 23)
        Me.Label19.TabIndex = 19
        Me.Label19.Text = ":"
        '
        'txt6m
        '
        Me.txt6m.Location = New System.Drawing.Point(112, 152)
        Me.txt6m.Name = "txt6m"
        Me.txt6m.Size = New System.Drawing.Size(24, 20)
        Me.txt6m.TabIndex = 16
        Me.txt6m.Text = "00"
        Me.txt6m.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txt7s
        '
        Me.txt7s.Location = New System.Drawing.Point(144, 184)
        Me.txt7s.Name = "txt7s"
        Me.txt7s.Size = New System.Drawing.Size(24, 20)
        Me.txt7s.TabIndex = 15
        Me.txt7s.Text = "00"
        Me.txt7s.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(136, 184)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 23)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = ":"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(104, 184)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 23)
        Me.Label22.TabIndex = 18
        Me.Label22.Text = ":"
        '
        'txt7h
        '
        Me.txt7h.Location = New System.Drawing.Point(80, 184)
        Me.txt7h.Name = "txt7h"
        Me.txt7h.Size = New System.Drawing.Size(24, 20)
        Me.txt7h.TabIndex = 17
        Me.txt7h.Text = "00"
        Me.txt7h.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(104, 152)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 23)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = ":"
        '
        'chb3
        '
        Me.chb3.Location = New System.Drawing.Point(40, 152)
        Me.chb3.Name = "chb3"
        Me.chb3.TabIndex = 21
        Me.chb3.Text = "3:"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(136, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(32, 23)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = ":"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(104, 120)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 23)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = ":"
        '
        'chb2
        '
        Me.chb2.Location = New System.Drawing.Point(40, 120)
        Me.chb2.Name = "chb2"
        Me.chb2.TabIndex = 21
        Me.chb2.Text = "2:"
        '
        'chb4
        '
        Me.chb4.Location = New System.Drawing.Point(40, 184)
        Me.chb4.Name = "chb4"
        Me.chb4.TabIndex = 21
        Me.chb4.Text = "4:"
        '
        'CB3
        '
        Me.CB3.Items.AddRange(New System.Object() {"Germanen", "Gallier", "Römer"})
        Me.CB3.Location = New System.Drawing.Point(16, 8)
        Me.CB3.Name = "CB3"
        Me.CB3.Size = New System.Drawing.Size(264, 21)
        Me.CB3.TabIndex = 0
        Me.CB3.Text = "Volk"
        '
        'chbT
        '
        Me.chbT.Location = New System.Drawing.Point(136, 32)
        Me.chbT.Name = "chbT"
        Me.chbT.Size = New System.Drawing.Size(128, 24)
        Me.chbT.TabIndex = 5
        Me.chbT.Text = "Turnierplatz Stufe:"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(248, 32)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(24, 20)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = "0"
        '
        'ChbS
        '
        Me.ChbS.Location = New System.Drawing.Point(136, 56)
        Me.ChbS.Name = "ChbS"
        Me.ChbS.Size = New System.Drawing.Size(136, 24)
        Me.ChbS.TabIndex = 7
        Me.ChbS.Text = "Speed oder Artefakt"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cb1)
        Me.GroupBox3.Controls.Add(Me.lb1)
        Me.GroupBox3.Controls.Add(Me.RB1)
        Me.GroupBox3.Controls.Add(Me.Rb2)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 80)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(264, 128)
        Me.GroupBox3.TabIndex = 17
        Me.GroupBox3.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.txtz1h)
        Me.GroupBox4.Controls.Add(Me.txtz1m)
        Me.GroupBox4.Controls.Add(Me.txtz1s)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 208)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(264, 100)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        '
        'wegberechner
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(286, 378)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.chbT)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.txta1)
        Me.Controls.Add(Me.txta2)
        Me.Controls.Add(Me.txtb2)
        Me.Controls.Add(Me.txtb1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CB3)
        Me.Controls.Add(Me.ChbS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "wegberechner"
        Me.Text = "Wegberechner"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
