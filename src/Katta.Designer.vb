Partial Class Katta
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
      If Not (components Is Nothing) Then
        components.Dispose()
      End If
    End If
    MyBase.Dispose(disposing)
  End Sub

  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents NUk As System.Windows.Forms.NumericUpDown
  Friend WithEvents NUV As System.Windows.Forms.NumericUpDown
  Friend WithEvents NUw As System.Windows.Forms.NumericUpDown
  Friend WithEvents NUZ As System.Windows.Forms.NumericUpDown
  Friend WithEvents NUA As System.Windows.Forms.NumericUpDown
  Friend WithEvents Label7 As System.Windows.Forms.Label
  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.   
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.NUk = New System.Windows.Forms.NumericUpDown()
    Me.NUw = New System.Windows.Forms.NumericUpDown()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.NUA = New System.Windows.Forms.NumericUpDown()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.NUV = New System.Windows.Forms.NumericUpDown()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.NUZ = New System.Windows.Forms.NumericUpDown()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    CType(Me.NUk, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUw, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUA, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUV, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NUZ, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Button1
    '
    Me.Button1.Location = New System.Drawing.Point(16, 256)
    Me.Button1.Name = "Button1"
    Me.Button1.TabIndex = 0
    Me.Button1.Text = "Berechnen"
    '
    'Button2
    '
    Me.Button2.Location = New System.Drawing.Point(192, 256)
    Me.Button2.Name = "Button2"
    Me.Button2.TabIndex = 0
    Me.Button2.Text = "OK"
    '
    'Label1
    '
    Me.Label1.Location = New System.Drawing.Point(16, 24)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(176, 23)
    Me.Label1.TabIndex = 2
    Me.Label1.Text = "Wieviele Katapulte schicken Sie?"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'NUk
    '
    Me.NUk.Location = New System.Drawing.Point(192, 24)
    Me.NUk.Maximum = New Decimal(New Integer() {9999999, 0, 0, 0})
    Me.NUk.Name = "NUk"
    Me.NUk.Size = New System.Drawing.Size(64, 20)
    Me.NUk.TabIndex = 3
    '
    'NUw
    '
    Me.NUw.Location = New System.Drawing.Point(192, 48)
    Me.NUw.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
    Me.NUw.Name = "NUw"
    Me.NUw.Size = New System.Drawing.Size(64, 20)
    Me.NUw.TabIndex = 3
    '
    'Label2
    '
    Me.Label2.Location = New System.Drawing.Point(16, 48)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(176, 23)
    Me.Label2.TabIndex = 2
    Me.Label2.Text = "Waffen-Level der Katapulte?"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'NUA
    '
    Me.NUA.Location = New System.Drawing.Point(192, 72)
    Me.NUA.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
    Me.NUA.Name = "NUA"
    Me.NUA.Size = New System.Drawing.Size(64, 20)
    Me.NUA.TabIndex = 3
    '
    'Label3
    '
    Me.Label3.Location = New System.Drawing.Point(16, 72)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(176, 23)
    Me.Label3.TabIndex = 2
    Me.Label3.Text = "Einwohner des Angreifers (Dorf)?"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'NUV
    '
    Me.NUV.Location = New System.Drawing.Point(192, 96)
    Me.NUV.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
    Me.NUV.Name = "NUV"
    Me.NUV.Size = New System.Drawing.Size(64, 20)
    Me.NUV.TabIndex = 3
    '
    'Label4
    '
    Me.Label4.Location = New System.Drawing.Point(16, 96)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(184, 23)
    Me.Label4.TabIndex = 2
    Me.Label4.Text = "Einwohner des Verteidigers (Dorf)?"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'NUZ
    '
    Me.NUZ.Location = New System.Drawing.Point(192, 120)
    Me.NUZ.Name = "NUZ"
    Me.NUZ.Size = New System.Drawing.Size(64, 20)
    Me.NUZ.TabIndex = 3
    '
    'Label5
    '
    Me.Label5.Location = New System.Drawing.Point(16, 120)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(184, 23)
    Me.Label5.TabIndex = 2
    Me.Label5.Text = "Gebäudestufe des Zeils?"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label6
    '
    Me.Label6.Location = New System.Drawing.Point(16, 168)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(248, 72)
    Me.Label6.TabIndex = 4
    Me.Label6.Text = "..."
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label7
    '
    Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.Location = New System.Drawing.Point(16, 144)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(248, 24)
    Me.Label7.TabIndex = 4
    Me.Label7.Text = "Meldung"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Katta
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(288, 282)
    Me.ControlBox = False
    Me.Controls.Add(Me.Label6)
    Me.Controls.Add(Me.NUk)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.Button2)
    Me.Controls.Add(Me.NUw)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.NUA)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.NUV)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.NUZ)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.Label7)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Katta"
    Me.ShowInTaskbar = False
    Me.Text = "Katapult-Simulator"
    CType(Me.NUk, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUw, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUA, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUV, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NUZ, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
