Partial Class Kampfsimulator
    Inherits System.Windows.Forms.Form

    Friend WithEvents TXTVS26 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV23 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV23 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV26 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV210 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV21 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV27 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV21 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV28 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV210 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV22 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV26 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV24 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV25 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV29 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS24 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS22 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS28 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS27 As System.Windows.Forms.TextBox
    Friend WithEvents TXTDEFFHDEFFP2 As System.Windows.Forms.TextBox
    Friend WithEvents TXTDEFFHFOFFP2 As System.Windows.Forms.TextBox
    Friend WithEvents TXTDEFFHDEFFK2 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV25 As System.Windows.Forms.TextBox
    Friend WithEvents TXTDEFFHDEFFI2 As System.Windows.Forms.TextBox
    Friend WithEvents TXTDEFFHOFF2 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TXTV29 As System.Windows.Forms.TextBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents TXTV32 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV38 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV37 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV39 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV27 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV35 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV36 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV310 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV31 As System.Windows.Forms.TextBox
    Friend WithEvents TXTv33 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV34 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS35 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS39 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV34 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV32 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV38 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV37 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV28 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV31 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV310 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV36 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV22 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS29 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS25 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS210 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV24 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS21 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents label19 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents label18 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents label17 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents label16 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents label15 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents TXTPalast As System.Windows.Forms.TextBox
    Friend WithEvents TXTVEW As System.Windows.Forms.TextBox
    Friend WithEvents TXTAEW As System.Windows.Forms.TextBox
    Friend WithEvents TXTMauer As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents TXTDeffhoff As System.Windows.Forms.TextBox
    Friend WithEvents TXTDEFFhdeffi As System.Windows.Forms.TextBox
    Friend WithEvents TXTdeffhdeffk As System.Windows.Forms.TextBox
    Friend WithEvents txtdeffhfoffp As System.Windows.Forms.TextBox
    Friend WithEvents TXTdeffhdeffp As System.Windows.Forms.TextBox
    Friend WithEvents TXToffhdeffp As System.Windows.Forms.TextBox
    Friend WithEvents TXToffhoffp As System.Windows.Forms.TextBox
    Friend WithEvents TXToffhdeffk As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV33 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS36 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS33 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV35 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV39 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS34 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS32 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS38 As System.Windows.Forms.TextBox
    Friend WithEvents TXToffhdeffi As System.Windows.Forms.TextBox
    Friend WithEvents TXToffhoff As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TXTVS37 As System.Windows.Forms.TextBox
    Friend WithEvents TXTDEFFHDEFFp3 As System.Windows.Forms.TextBox
    Friend WithEvents TXTDEFFHFOFFp3 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TXTDEFFHDEFFK3 As System.Windows.Forms.TextBox
    Friend WithEvents TXTDEFFHDEFFi3 As System.Windows.Forms.TextBox
    Friend WithEvents TXTDEFFHOFF3 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS31 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS310 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TXTVV9 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV5 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV3 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV6 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV10 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV1 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV7 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV8 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV2 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVV4 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAV10 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAV9 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAV7 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents TXTAV8 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAV1 As System.Windows.Forms.TextBox
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TXTAv2 As System.Windows.Forms.TextBox
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents TXTAV6 As System.Windows.Forms.TextBox
    Friend WithEvents label13 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents TXTAV5 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAV3 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAV4 As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TXTVS9 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents TXTVS5 As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents TXTVS3 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXTVS6 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtA8 As System.Windows.Forms.TextBox
    Friend WithEvents TxtA7 As System.Windows.Forms.TextBox
    Friend WithEvents TXTA9 As System.Windows.Forms.TextBox
    Friend WithEvents TXTA10 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV4 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV2 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV8 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS10 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV7 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV9 As System.Windows.Forms.TextBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TXTV5 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV3 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS23 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV6 As System.Windows.Forms.TextBox
    Friend WithEvents TXTV10 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TXTV1 As System.Windows.Forms.TextBox
    Friend WithEvents txtA4 As System.Windows.Forms.TextBox
    Friend WithEvents txtA3 As System.Windows.Forms.TextBox
    Friend WithEvents txtA5 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS1 As System.Windows.Forms.TextBox
    Friend WithEvents TXTA6 As System.Windows.Forms.TextBox
    Friend WithEvents txtA2 As System.Windows.Forms.TextBox
    Friend WithEvents txtA1 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAs4 As System.Windows.Forms.TextBox
    Friend WithEvents txtAS3 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAs5 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAS6 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAS2 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAS1 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAs8 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAs7 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAs9 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS7 As System.Windows.Forms.TextBox
    Friend WithEvents TXTAS10 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS4 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS2 As System.Windows.Forms.TextBox
    Friend WithEvents TXTVS8 As System.Windows.Forms.TextBox
    Private components As System.ComponentModel.IContainer
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtA1 = New System.Windows.Forms.TextBox
        Me.txtA2 = New System.Windows.Forms.TextBox
        Me.txtA3 = New System.Windows.Forms.TextBox
        Me.txtA4 = New System.Windows.Forms.TextBox
        Me.txtA5 = New System.Windows.Forms.TextBox
        Me.TXTA6 = New System.Windows.Forms.TextBox
        Me.TxtA7 = New System.Windows.Forms.TextBox
        Me.TxtA8 = New System.Windows.Forms.TextBox
        Me.TXTA9 = New System.Windows.Forms.TextBox
        Me.TXTA10 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TXTAS1 = New System.Windows.Forms.TextBox
        Me.TXTAS2 = New System.Windows.Forms.TextBox
        Me.txtAS3 = New System.Windows.Forms.TextBox
        Me.TXTAs4 = New System.Windows.Forms.TextBox
        Me.TXTAs5 = New System.Windows.Forms.TextBox
        Me.TXTAS6 = New System.Windows.Forms.TextBox
        Me.TXTAs7 = New System.Windows.Forms.TextBox
        Me.TXTAs8 = New System.Windows.Forms.TextBox
        Me.TXTAs9 = New System.Windows.Forms.TextBox
        Me.TXTAS10 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.TXTAV1 = New System.Windows.Forms.TextBox
        Me.TXTAv2 = New System.Windows.Forms.TextBox
        Me.TXTAV3 = New System.Windows.Forms.TextBox
        Me.TXTAV4 = New System.Windows.Forms.TextBox
        Me.TXTAV5 = New System.Windows.Forms.TextBox
        Me.TXTAV6 = New System.Windows.Forms.TextBox
        Me.TXTAV7 = New System.Windows.Forms.TextBox
        Me.TXTAV8 = New System.Windows.Forms.TextBox
        Me.TXTAV9 = New System.Windows.Forms.TextBox
        Me.TXTAV10 = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TXToffhoff = New System.Windows.Forms.TextBox
        Me.TXToffhdeffi = New System.Windows.Forms.TextBox
        Me.TXToffhdeffk = New System.Windows.Forms.TextBox
        Me.TXToffhoffp = New System.Windows.Forms.TextBox
        Me.TXToffhdeffp = New System.Windows.Forms.TextBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.label11 = New System.Windows.Forms.Label
        Me.label12 = New System.Windows.Forms.Label
        Me.label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.label15 = New System.Windows.Forms.Label
        Me.label16 = New System.Windows.Forms.Label
        Me.label17 = New System.Windows.Forms.Label
        Me.label18 = New System.Windows.Forms.Label
        Me.label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TXTV1 = New System.Windows.Forms.TextBox
        Me.TXTV2 = New System.Windows.Forms.TextBox
        Me.TXTV3 = New System.Windows.Forms.TextBox
        Me.TXTV4 = New System.Windows.Forms.TextBox
        Me.TXTV5 = New System.Windows.Forms.TextBox
        Me.TXTV6 = New System.Windows.Forms.TextBox
        Me.TXTV7 = New System.Windows.Forms.TextBox
        Me.TXTV8 = New System.Windows.Forms.TextBox
        Me.TXTV9 = New System.Windows.Forms.TextBox
        Me.TXTV10 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TXTVS1 = New System.Windows.Forms.TextBox
        Me.TXTVS2 = New System.Windows.Forms.TextBox
        Me.TXTVS3 = New System.Windows.Forms.TextBox
        Me.TXTVS4 = New System.Windows.Forms.TextBox
        Me.TXTVS5 = New System.Windows.Forms.TextBox
        Me.TXTVS6 = New System.Windows.Forms.TextBox
        Me.TXTVS7 = New System.Windows.Forms.TextBox
        Me.TXTVS8 = New System.Windows.Forms.TextBox
        Me.TXTVS9 = New System.Windows.Forms.TextBox
        Me.TXTVS10 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.TXTVV1 = New System.Windows.Forms.TextBox
        Me.TXTVV2 = New System.Windows.Forms.TextBox
        Me.TXTVV3 = New System.Windows.Forms.TextBox
        Me.TXTVV4 = New System.Windows.Forms.TextBox
        Me.TXTVV5 = New System.Windows.Forms.TextBox
        Me.TXTVV6 = New System.Windows.Forms.TextBox
        Me.TXTVV7 = New System.Windows.Forms.TextBox
        Me.TXTVV8 = New System.Windows.Forms.TextBox
        Me.TXTVV9 = New System.Windows.Forms.TextBox
        Me.TXTVV10 = New System.Windows.Forms.TextBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.TXTDeffhoff = New System.Windows.Forms.TextBox
        Me.TXTDEFFhdeffi = New System.Windows.Forms.TextBox
        Me.TXTdeffhdeffk = New System.Windows.Forms.TextBox
        Me.txtdeffhfoffp = New System.Windows.Forms.TextBox
        Me.TXTdeffhdeffp = New System.Windows.Forms.TextBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.TXTV21 = New System.Windows.Forms.TextBox
        Me.TXTV22 = New System.Windows.Forms.TextBox
        Me.TXTV23 = New System.Windows.Forms.TextBox
        Me.TXTV24 = New System.Windows.Forms.TextBox
        Me.TXTV25 = New System.Windows.Forms.TextBox
        Me.TXTV26 = New System.Windows.Forms.TextBox
        Me.TXTV27 = New System.Windows.Forms.TextBox
        Me.TXTV28 = New System.Windows.Forms.TextBox
        Me.TXTV29 = New System.Windows.Forms.TextBox
        Me.TXTV210 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.TXTVS21 = New System.Windows.Forms.TextBox
        Me.TXTVS22 = New System.Windows.Forms.TextBox
        Me.TXTVS23 = New System.Windows.Forms.TextBox
        Me.TXTVS24 = New System.Windows.Forms.TextBox
        Me.TXTVS25 = New System.Windows.Forms.TextBox
        Me.TXTVS26 = New System.Windows.Forms.TextBox
        Me.TXTVS27 = New System.Windows.Forms.TextBox
        Me.TXTVS28 = New System.Windows.Forms.TextBox
        Me.TXTVS29 = New System.Windows.Forms.TextBox
        Me.TXTVS210 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.TXTVV21 = New System.Windows.Forms.TextBox
        Me.TXTVV22 = New System.Windows.Forms.TextBox
        Me.TXTVV23 = New System.Windows.Forms.TextBox
        Me.TXTVV24 = New System.Windows.Forms.TextBox
        Me.TXTVV25 = New System.Windows.Forms.TextBox
        Me.TXTVV26 = New System.Windows.Forms.TextBox
        Me.TXTVV27 = New System.Windows.Forms.TextBox
        Me.TXTVV28 = New System.Windows.Forms.TextBox
        Me.TXTVV29 = New System.Windows.Forms.TextBox
        Me.TXTVV210 = New System.Windows.Forms.TextBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.TXTDEFFHOFF2 = New System.Windows.Forms.TextBox
        Me.TXTDEFFHDEFFI2 = New System.Windows.Forms.TextBox
        Me.TXTDEFFHDEFFK2 = New System.Windows.Forms.TextBox
        Me.TXTDEFFHFOFFP2 = New System.Windows.Forms.TextBox
        Me.TXTDEFFHDEFFP2 = New System.Windows.Forms.TextBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.TXTV31 = New System.Windows.Forms.TextBox
        Me.TXTV32 = New System.Windows.Forms.TextBox
        Me.TXTv33 = New System.Windows.Forms.TextBox
        Me.TXTV34 = New System.Windows.Forms.TextBox
        Me.TXTV35 = New System.Windows.Forms.TextBox
        Me.TXTV36 = New System.Windows.Forms.TextBox
        Me.TXTV37 = New System.Windows.Forms.TextBox
        Me.TXTV38 = New System.Windows.Forms.TextBox
        Me.TXTV39 = New System.Windows.Forms.TextBox
        Me.TXTV310 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.TXTVS31 = New System.Windows.Forms.TextBox
        Me.TXTVS32 = New System.Windows.Forms.TextBox
        Me.TXTVS33 = New System.Windows.Forms.TextBox
        Me.TXTVS34 = New System.Windows.Forms.TextBox
        Me.TXTVS35 = New System.Windows.Forms.TextBox
        Me.TXTVS36 = New System.Windows.Forms.TextBox
        Me.TXTVS37 = New System.Windows.Forms.TextBox
        Me.TXTVS38 = New System.Windows.Forms.TextBox
        Me.TXTVS39 = New System.Windows.Forms.TextBox
        Me.TXTVS310 = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.TXTVV31 = New System.Windows.Forms.TextBox
        Me.TXTVV32 = New System.Windows.Forms.TextBox
        Me.TXTVV33 = New System.Windows.Forms.TextBox
        Me.TXTVV34 = New System.Windows.Forms.TextBox
        Me.TXTVV35 = New System.Windows.Forms.TextBox
        Me.TXTVV36 = New System.Windows.Forms.TextBox
        Me.TXTVV37 = New System.Windows.Forms.TextBox
        Me.TXTVV38 = New System.Windows.Forms.TextBox
        Me.TXTVV39 = New System.Windows.Forms.TextBox
        Me.TXTVV310 = New System.Windows.Forms.TextBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.TXTDEFFHOFF3 = New System.Windows.Forms.TextBox
        Me.TXTDEFFHDEFFi3 = New System.Windows.Forms.TextBox
        Me.TXTDEFFHDEFFK3 = New System.Windows.Forms.TextBox
        Me.TXTDEFFHFOFFp3 = New System.Windows.Forms.TextBox
        Me.TXTDEFFHDEFFp3 = New System.Windows.Forms.TextBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.TXTAEW = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.TXTVEW = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.TXTMauer = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.TXTPalast = New System.Windows.Forms.TextBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.Items.AddRange(New Object() {"Römer", "Germane", "Gallier"})
        Me.ComboBox1.Location = New System.Drawing.Point(8, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.Text = "Angreifer"
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(120, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 32)
        Me.Label1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(168, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 32)
        Me.Label2.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Location = New System.Drawing.Point(216, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 32)
        Me.Label3.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(264, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 32)
        Me.Label4.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(312, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 32)
        Me.Label5.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(360, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 32)
        Me.Label6.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(408, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 32)
        Me.Label7.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(456, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 32)
        Me.Label8.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(504, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 32)
        Me.Label9.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(552, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 32)
        Me.Label10.TabIndex = 10
        '
        'txtA1
        '
        Me.txtA1.Location = New System.Drawing.Point(120, 44)
        Me.txtA1.Name = "txtA1"
        Me.txtA1.Size = New System.Drawing.Size(44, 20)
        Me.txtA1.TabIndex = 11
        '
        'txtA2
        '
        Me.txtA2.Location = New System.Drawing.Point(168, 44)
        Me.txtA2.Name = "txtA2"
        Me.txtA2.Size = New System.Drawing.Size(44, 20)
        Me.txtA2.TabIndex = 12
        '
        'txtA3
        '
        Me.txtA3.Location = New System.Drawing.Point(216, 44)
        Me.txtA3.Name = "txtA3"
        Me.txtA3.Size = New System.Drawing.Size(44, 20)
        Me.txtA3.TabIndex = 13
        '
        'txtA4
        '
        Me.txtA4.Location = New System.Drawing.Point(264, 44)
        Me.txtA4.Name = "txtA4"
        Me.txtA4.Size = New System.Drawing.Size(44, 20)
        Me.txtA4.TabIndex = 14
        '
        'txtA5
        '
        Me.txtA5.Location = New System.Drawing.Point(312, 44)
        Me.txtA5.Name = "txtA5"
        Me.txtA5.Size = New System.Drawing.Size(44, 20)
        Me.txtA5.TabIndex = 15
        '
        'TXTA6
        '
        Me.TXTA6.Location = New System.Drawing.Point(360, 44)
        Me.TXTA6.Name = "TXTA6"
        Me.TXTA6.Size = New System.Drawing.Size(44, 20)
        Me.TXTA6.TabIndex = 16
        '
        'TxtA7
        '
        Me.TxtA7.Location = New System.Drawing.Point(408, 44)
        Me.TxtA7.Name = "TxtA7"
        Me.TxtA7.Size = New System.Drawing.Size(44, 20)
        Me.TxtA7.TabIndex = 17
        '
        'TxtA8
        '
        Me.TxtA8.Location = New System.Drawing.Point(456, 44)
        Me.TxtA8.Name = "TxtA8"
        Me.TxtA8.Size = New System.Drawing.Size(44, 20)
        Me.TxtA8.TabIndex = 18
        '
        'TXTA9
        '
        Me.TXTA9.Location = New System.Drawing.Point(504, 44)
        Me.TXTA9.Name = "TXTA9"
        Me.TXTA9.Size = New System.Drawing.Size(44, 20)
        Me.TXTA9.TabIndex = 19
        '
        'TXTA10
        '
        Me.TXTA10.Location = New System.Drawing.Point(552, 44)
        Me.TXTA10.Name = "TXTA10"
        Me.TXTA10.Size = New System.Drawing.Size(44, 20)
        Me.TXTA10.TabIndex = 20
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 68)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 20)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "Waffen"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTAS1
        '
        Me.TXTAS1.Location = New System.Drawing.Point(120, 68)
        Me.TXTAS1.Name = "TXTAS1"
        Me.TXTAS1.Size = New System.Drawing.Size(44, 20)
        Me.TXTAS1.TabIndex = 22
        '
        'TXTAS2
        '
        Me.TXTAS2.Location = New System.Drawing.Point(168, 68)
        Me.TXTAS2.Name = "TXTAS2"
        Me.TXTAS2.Size = New System.Drawing.Size(44, 20)
        Me.TXTAS2.TabIndex = 23
        '
        'txtAS3
        '
        Me.txtAS3.Location = New System.Drawing.Point(216, 68)
        Me.txtAS3.Name = "txtAS3"
        Me.txtAS3.Size = New System.Drawing.Size(44, 20)
        Me.txtAS3.TabIndex = 24
        '
        'TXTAs4
        '
        Me.TXTAs4.Location = New System.Drawing.Point(264, 68)
        Me.TXTAs4.Name = "TXTAs4"
        Me.TXTAs4.Size = New System.Drawing.Size(44, 20)
        Me.TXTAs4.TabIndex = 25
        '
        'TXTAs5
        '
        Me.TXTAs5.Location = New System.Drawing.Point(312, 68)
        Me.TXTAs5.Name = "TXTAs5"
        Me.TXTAs5.Size = New System.Drawing.Size(44, 20)
        Me.TXTAs5.TabIndex = 26
        '
        'TXTAS6
        '
        Me.TXTAS6.Location = New System.Drawing.Point(360, 68)
        Me.TXTAS6.Name = "TXTAS6"
        Me.TXTAS6.Size = New System.Drawing.Size(44, 20)
        Me.TXTAS6.TabIndex = 27
        '
        'TXTAs7
        '
        Me.TXTAs7.Location = New System.Drawing.Point(408, 68)
        Me.TXTAs7.Name = "TXTAs7"
        Me.TXTAs7.Size = New System.Drawing.Size(44, 20)
        Me.TXTAs7.TabIndex = 28
        '
        'TXTAs8
        '
        Me.TXTAs8.Location = New System.Drawing.Point(456, 68)
        Me.TXTAs8.Name = "TXTAs8"
        Me.TXTAs8.Size = New System.Drawing.Size(44, 20)
        Me.TXTAs8.TabIndex = 29
        '
        'TXTAs9
        '
        Me.TXTAs9.Location = New System.Drawing.Point(504, 68)
        Me.TXTAs9.Name = "TXTAs9"
        Me.TXTAs9.Size = New System.Drawing.Size(44, 20)
        Me.TXTAs9.TabIndex = 30
        '
        'TXTAS10
        '
        Me.TXTAS10.Location = New System.Drawing.Point(552, 68)
        Me.TXTAS10.Name = "TXTAS10"
        Me.TXTAS10.Size = New System.Drawing.Size(44, 20)
        Me.TXTAS10.TabIndex = 31
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 20)
        Me.Label23.TabIndex = 32
        Me.Label23.Text = "Verluste"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTAV1
        '
        Me.TXTAV1.Location = New System.Drawing.Point(120, 92)
        Me.TXTAV1.Name = "TXTAV1"
        Me.TXTAV1.ReadOnly = True
        Me.TXTAV1.Size = New System.Drawing.Size(44, 20)
        Me.TXTAV1.TabIndex = 33
        '
        'TXTAv2
        '
        Me.TXTAv2.Location = New System.Drawing.Point(168, 92)
        Me.TXTAv2.Name = "TXTAv2"
        Me.TXTAv2.ReadOnly = True
        Me.TXTAv2.Size = New System.Drawing.Size(44, 20)
        Me.TXTAv2.TabIndex = 34
        '
        'TXTAV3
        '
        Me.TXTAV3.Location = New System.Drawing.Point(216, 92)
        Me.TXTAV3.Name = "TXTAV3"
        Me.TXTAV3.ReadOnly = True
        Me.TXTAV3.Size = New System.Drawing.Size(44, 20)
        Me.TXTAV3.TabIndex = 35
        '
        'TXTAV4
        '
        Me.TXTAV4.Location = New System.Drawing.Point(264, 92)
        Me.TXTAV4.Name = "TXTAV4"
        Me.TXTAV4.ReadOnly = True
        Me.TXTAV4.Size = New System.Drawing.Size(44, 20)
        Me.TXTAV4.TabIndex = 36
        '
        'TXTAV5
        '
        Me.TXTAV5.Location = New System.Drawing.Point(312, 92)
        Me.TXTAV5.Name = "TXTAV5"
        Me.TXTAV5.ReadOnly = True
        Me.TXTAV5.Size = New System.Drawing.Size(44, 20)
        Me.TXTAV5.TabIndex = 37
        '
        'TXTAV6
        '
        Me.TXTAV6.Location = New System.Drawing.Point(360, 92)
        Me.TXTAV6.Name = "TXTAV6"
        Me.TXTAV6.ReadOnly = True
        Me.TXTAV6.Size = New System.Drawing.Size(44, 20)
        Me.TXTAV6.TabIndex = 38
        '
        'TXTAV7
        '
        Me.TXTAV7.Location = New System.Drawing.Point(408, 92)
        Me.TXTAV7.Name = "TXTAV7"
        Me.TXTAV7.ReadOnly = True
        Me.TXTAV7.Size = New System.Drawing.Size(44, 20)
        Me.TXTAV7.TabIndex = 39
        '
        'TXTAV8
        '
        Me.TXTAV8.Location = New System.Drawing.Point(456, 92)
        Me.TXTAV8.Name = "TXTAV8"
        Me.TXTAV8.ReadOnly = True
        Me.TXTAV8.Size = New System.Drawing.Size(44, 20)
        Me.TXTAV8.TabIndex = 40
        '
        'TXTAV9
        '
        Me.TXTAV9.Location = New System.Drawing.Point(504, 92)
        Me.TXTAV9.Name = "TXTAV9"
        Me.TXTAV9.ReadOnly = True
        Me.TXTAV9.Size = New System.Drawing.Size(44, 20)
        Me.TXTAV9.TabIndex = 41
        '
        'TXTAV10
        '
        Me.TXTAV10.Location = New System.Drawing.Point(552, 92)
        Me.TXTAV10.Name = "TXTAV10"
        Me.TXTAV10.ReadOnly = True
        Me.TXTAV10.Size = New System.Drawing.Size(44, 20)
        Me.TXTAV10.TabIndex = 42
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(608, 8)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(272, 24)
        Me.CheckBox1.TabIndex = 43
        Me.CheckBox1.Text = "Held (Off, Deff Inf, Deff Kav, Off %, Deff %)"
        '
        'TXToffhoff
        '
        Me.TXToffhoff.Location = New System.Drawing.Point(608, 44)
        Me.TXToffhoff.Name = "TXToffhoff"
        Me.TXToffhoff.Size = New System.Drawing.Size(48, 20)
        Me.TXToffhoff.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.TXToffhoff, "Angriffswert des Helden")
        '
        'TXToffhdeffi
        '
        Me.TXToffhdeffi.Location = New System.Drawing.Point(662, 44)
        Me.TXToffhdeffi.Name = "TXToffhdeffi"
        Me.TXToffhdeffi.Size = New System.Drawing.Size(48, 20)
        Me.TXToffhdeffi.TabIndex = 45
        Me.ToolTip1.SetToolTip(Me.TXToffhdeffi, "Verteidigung gegen Infanterie")
        '
        'TXToffhdeffk
        '
        Me.TXToffhdeffk.Location = New System.Drawing.Point(716, 44)
        Me.TXToffhdeffk.Name = "TXToffhdeffk"
        Me.TXToffhdeffk.Size = New System.Drawing.Size(48, 20)
        Me.TXToffhdeffk.TabIndex = 46
        Me.ToolTip1.SetToolTip(Me.TXToffhdeffk, "Verteidigung gegen Kavallerie")
        '
        'TXToffhoffp
        '
        Me.TXToffhoffp.Location = New System.Drawing.Point(770, 44)
        Me.TXToffhoffp.Name = "TXToffhoffp"
        Me.TXToffhoffp.Size = New System.Drawing.Size(48, 20)
        Me.TXToffhoffp.TabIndex = 47
        Me.ToolTip1.SetToolTip(Me.TXToffhoffp, "Off-Bonus %")
        '
        'TXToffhdeffp
        '
        Me.TXToffhdeffp.Location = New System.Drawing.Point(824, 44)
        Me.TXToffhdeffp.Name = "TXToffhdeffp"
        Me.TXToffhdeffp.Size = New System.Drawing.Size(48, 20)
        Me.TXToffhdeffp.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.TXToffhdeffp, "Deff-Bonus %")
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(8, 118)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(872, 2)
        Me.PictureBox2.TabIndex = 49
        Me.PictureBox2.TabStop = False
        '
        'ComboBox2
        '
        Me.ComboBox2.Items.AddRange(New Object() {"Römer", "Germane", "Gallier"})
        Me.ComboBox2.Location = New System.Drawing.Point(8, 132)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox2.TabIndex = 50
        Me.ComboBox2.Text = "Verteidiger"
        '
        'label11
        '
        Me.label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label11.Location = New System.Drawing.Point(120, 128)
        Me.label11.Name = "label11"
        Me.label11.Size = New System.Drawing.Size(44, 32)
        Me.label11.TabIndex = 51
        '
        'label12
        '
        Me.label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label12.Location = New System.Drawing.Point(168, 128)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(44, 32)
        Me.label12.TabIndex = 52
        '
        'label13
        '
        Me.label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label13.Location = New System.Drawing.Point(216, 128)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(44, 32)
        Me.label13.TabIndex = 53
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(264, 128)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 32)
        Me.Label14.TabIndex = 54
        '
        'label15
        '
        Me.label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label15.Location = New System.Drawing.Point(312, 128)
        Me.label15.Name = "label15"
        Me.label15.Size = New System.Drawing.Size(44, 32)
        Me.label15.TabIndex = 55
        '
        'label16
        '
        Me.label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label16.Location = New System.Drawing.Point(360, 128)
        Me.label16.Name = "label16"
        Me.label16.Size = New System.Drawing.Size(44, 32)
        Me.label16.TabIndex = 56
        '
        'label17
        '
        Me.label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label17.Location = New System.Drawing.Point(408, 128)
        Me.label17.Name = "label17"
        Me.label17.Size = New System.Drawing.Size(44, 32)
        Me.label17.TabIndex = 57
        '
        'label18
        '
        Me.label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label18.Location = New System.Drawing.Point(456, 128)
        Me.label18.Name = "label18"
        Me.label18.Size = New System.Drawing.Size(44, 32)
        Me.label18.TabIndex = 58
        '
        'label19
        '
        Me.label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.label19.Location = New System.Drawing.Point(504, 128)
        Me.label19.Name = "label19"
        Me.label19.Size = New System.Drawing.Size(44, 32)
        Me.label19.TabIndex = 59
        '
        'Label20
        '
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(552, 128)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 32)
        Me.Label20.TabIndex = 60
        '
        'TXTV1
        '
        Me.TXTV1.Location = New System.Drawing.Point(120, 164)
        Me.TXTV1.Name = "TXTV1"
        Me.TXTV1.Size = New System.Drawing.Size(44, 20)
        Me.TXTV1.TabIndex = 61
        '
        'TXTV2
        '
        Me.TXTV2.Location = New System.Drawing.Point(168, 164)
        Me.TXTV2.Name = "TXTV2"
        Me.TXTV2.Size = New System.Drawing.Size(44, 20)
        Me.TXTV2.TabIndex = 62
        '
        'TXTV3
        '
        Me.TXTV3.Location = New System.Drawing.Point(216, 164)
        Me.TXTV3.Name = "TXTV3"
        Me.TXTV3.Size = New System.Drawing.Size(44, 20)
        Me.TXTV3.TabIndex = 63
        '
        'TXTV4
        '
        Me.TXTV4.Location = New System.Drawing.Point(264, 164)
        Me.TXTV4.Name = "TXTV4"
        Me.TXTV4.Size = New System.Drawing.Size(44, 20)
        Me.TXTV4.TabIndex = 64
        '
        'TXTV5
        '
        Me.TXTV5.Location = New System.Drawing.Point(312, 164)
        Me.TXTV5.Name = "TXTV5"
        Me.TXTV5.Size = New System.Drawing.Size(44, 20)
        Me.TXTV5.TabIndex = 65
        '
        'TXTV6
        '
        Me.TXTV6.Location = New System.Drawing.Point(360, 164)
        Me.TXTV6.Name = "TXTV6"
        Me.TXTV6.Size = New System.Drawing.Size(44, 20)
        Me.TXTV6.TabIndex = 66
        '
        'TXTV7
        '
        Me.TXTV7.Location = New System.Drawing.Point(408, 164)
        Me.TXTV7.Name = "TXTV7"
        Me.TXTV7.Size = New System.Drawing.Size(44, 20)
        Me.TXTV7.TabIndex = 67
        '
        'TXTV8
        '
        Me.TXTV8.Location = New System.Drawing.Point(456, 164)
        Me.TXTV8.Name = "TXTV8"
        Me.TXTV8.Size = New System.Drawing.Size(44, 20)
        Me.TXTV8.TabIndex = 68
        '
        'TXTV9
        '
        Me.TXTV9.Location = New System.Drawing.Point(504, 164)
        Me.TXTV9.Name = "TXTV9"
        Me.TXTV9.Size = New System.Drawing.Size(44, 20)
        Me.TXTV9.TabIndex = 69
        '
        'TXTV10
        '
        Me.TXTV10.Location = New System.Drawing.Point(552, 164)
        Me.TXTV10.Name = "TXTV10"
        Me.TXTV10.Size = New System.Drawing.Size(44, 20)
        Me.TXTV10.TabIndex = 70
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 188)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(104, 20)
        Me.Label24.TabIndex = 71
        Me.Label24.Text = "Rüstung"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTVS1
        '
        Me.TXTVS1.Location = New System.Drawing.Point(120, 188)
        Me.TXTVS1.Name = "TXTVS1"
        Me.TXTVS1.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS1.TabIndex = 72
        '
        'TXTVS2
        '
        Me.TXTVS2.Location = New System.Drawing.Point(168, 188)
        Me.TXTVS2.Name = "TXTVS2"
        Me.TXTVS2.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS2.TabIndex = 73
        '
        'TXTVS3
        '
        Me.TXTVS3.Location = New System.Drawing.Point(216, 188)
        Me.TXTVS3.Name = "TXTVS3"
        Me.TXTVS3.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS3.TabIndex = 74
        '
        'TXTVS4
        '
        Me.TXTVS4.Location = New System.Drawing.Point(264, 188)
        Me.TXTVS4.Name = "TXTVS4"
        Me.TXTVS4.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS4.TabIndex = 75
        '
        'TXTVS5
        '
        Me.TXTVS5.Location = New System.Drawing.Point(312, 188)
        Me.TXTVS5.Name = "TXTVS5"
        Me.TXTVS5.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS5.TabIndex = 76
        '
        'TXTVS6
        '
        Me.TXTVS6.Location = New System.Drawing.Point(360, 188)
        Me.TXTVS6.Name = "TXTVS6"
        Me.TXTVS6.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS6.TabIndex = 77
        '
        'TXTVS7
        '
        Me.TXTVS7.Location = New System.Drawing.Point(408, 188)
        Me.TXTVS7.Name = "TXTVS7"
        Me.TXTVS7.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS7.TabIndex = 78
        '
        'TXTVS8
        '
        Me.TXTVS8.Location = New System.Drawing.Point(456, 188)
        Me.TXTVS8.Name = "TXTVS8"
        Me.TXTVS8.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS8.TabIndex = 79
        '
        'TXTVS9
        '
        Me.TXTVS9.Location = New System.Drawing.Point(504, 188)
        Me.TXTVS9.Name = "TXTVS9"
        Me.TXTVS9.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS9.TabIndex = 80
        '
        'TXTVS10
        '
        Me.TXTVS10.Location = New System.Drawing.Point(552, 188)
        Me.TXTVS10.Name = "TXTVS10"
        Me.TXTVS10.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS10.TabIndex = 81
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 212)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 20)
        Me.Label25.TabIndex = 82
        Me.Label25.Text = "Verluste"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTVV1
        '
        Me.TXTVV1.Location = New System.Drawing.Point(120, 212)
        Me.TXTVV1.Name = "TXTVV1"
        Me.TXTVV1.ReadOnly = True
        Me.TXTVV1.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV1.TabIndex = 83
        '
        'TXTVV2
        '
        Me.TXTVV2.Location = New System.Drawing.Point(168, 212)
        Me.TXTVV2.Name = "TXTVV2"
        Me.TXTVV2.ReadOnly = True
        Me.TXTVV2.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV2.TabIndex = 84
        '
        'TXTVV3
        '
        Me.TXTVV3.Location = New System.Drawing.Point(216, 212)
        Me.TXTVV3.Name = "TXTVV3"
        Me.TXTVV3.ReadOnly = True
        Me.TXTVV3.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV3.TabIndex = 85
        '
        'TXTVV4
        '
        Me.TXTVV4.Location = New System.Drawing.Point(264, 212)
        Me.TXTVV4.Name = "TXTVV4"
        Me.TXTVV4.ReadOnly = True
        Me.TXTVV4.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV4.TabIndex = 86
        '
        'TXTVV5
        '
        Me.TXTVV5.Location = New System.Drawing.Point(312, 212)
        Me.TXTVV5.Name = "TXTVV5"
        Me.TXTVV5.ReadOnly = True
        Me.TXTVV5.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV5.TabIndex = 87
        '
        'TXTVV6
        '
        Me.TXTVV6.Location = New System.Drawing.Point(360, 212)
        Me.TXTVV6.Name = "TXTVV6"
        Me.TXTVV6.ReadOnly = True
        Me.TXTVV6.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV6.TabIndex = 88
        '
        'TXTVV7
        '
        Me.TXTVV7.Location = New System.Drawing.Point(408, 212)
        Me.TXTVV7.Name = "TXTVV7"
        Me.TXTVV7.ReadOnly = True
        Me.TXTVV7.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV7.TabIndex = 89
        '
        'TXTVV8
        '
        Me.TXTVV8.Location = New System.Drawing.Point(456, 212)
        Me.TXTVV8.Name = "TXTVV8"
        Me.TXTVV8.ReadOnly = True
        Me.TXTVV8.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV8.TabIndex = 90
        '
        'TXTVV9
        '
        Me.TXTVV9.Location = New System.Drawing.Point(504, 212)
        Me.TXTVV9.Name = "TXTVV9"
        Me.TXTVV9.ReadOnly = True
        Me.TXTVV9.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV9.TabIndex = 91
        '
        'TXTVV10
        '
        Me.TXTVV10.Location = New System.Drawing.Point(552, 212)
        Me.TXTVV10.Name = "TXTVV10"
        Me.TXTVV10.ReadOnly = True
        Me.TXTVV10.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV10.TabIndex = 92
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(608, 128)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(272, 24)
        Me.CheckBox2.TabIndex = 93
        Me.CheckBox2.Text = "Held (Off, Deff Inf, Deff Kav, Off %, Deff %)"
        '
        'TXTDeffhoff
        '
        Me.TXTDeffhoff.Location = New System.Drawing.Point(608, 164)
        Me.TXTDeffhoff.Name = "TXTDeffhoff"
        Me.TXTDeffhoff.Size = New System.Drawing.Size(48, 20)
        Me.TXTDeffhoff.TabIndex = 94
        Me.ToolTip1.SetToolTip(Me.TXTDeffhoff, "Angriffswert des Helden")
        '
        'TXTDEFFhdeffi
        '
        Me.TXTDEFFhdeffi.Location = New System.Drawing.Point(662, 164)
        Me.TXTDEFFhdeffi.Name = "TXTDEFFhdeffi"
        Me.TXTDEFFhdeffi.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFhdeffi.TabIndex = 95
        Me.ToolTip1.SetToolTip(Me.TXTDEFFhdeffi, "Verteidigung gegen Infanterie")
        '
        'TXTdeffhdeffk
        '
        Me.TXTdeffhdeffk.Location = New System.Drawing.Point(716, 164)
        Me.TXTdeffhdeffk.Name = "TXTdeffhdeffk"
        Me.TXTdeffhdeffk.Size = New System.Drawing.Size(48, 20)
        Me.TXTdeffhdeffk.TabIndex = 96
        Me.ToolTip1.SetToolTip(Me.TXTdeffhdeffk, "Verteidigung gegen Kavallerie")
        '
        'txtdeffhfoffp
        '
        Me.txtdeffhfoffp.Location = New System.Drawing.Point(770, 164)
        Me.txtdeffhfoffp.Name = "txtdeffhfoffp"
        Me.txtdeffhfoffp.Size = New System.Drawing.Size(48, 20)
        Me.txtdeffhfoffp.TabIndex = 97
        Me.ToolTip1.SetToolTip(Me.txtdeffhfoffp, "Off-Bonus %")
        '
        'TXTdeffhdeffp
        '
        Me.TXTdeffhdeffp.Location = New System.Drawing.Point(824, 164)
        Me.TXTdeffhdeffp.Name = "TXTdeffhdeffp"
        Me.TXTdeffhdeffp.Size = New System.Drawing.Size(48, 20)
        Me.TXTdeffhdeffp.TabIndex = 98
        Me.ToolTip1.SetToolTip(Me.TXTdeffhdeffp, "Deff-Bonus %")
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(8, 238)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(872, 2)
        Me.PictureBox3.TabIndex = 99
        Me.PictureBox3.TabStop = False
        '
        'ComboBox3
        '
        Me.ComboBox3.Items.AddRange(New Object() {"Römer", "Germane", "Gallier"})
        Me.ComboBox3.Location = New System.Drawing.Point(8, 252)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox3.TabIndex = 100
        Me.ComboBox3.Text = "Unterstützung 1"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(608, 308)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(272, 20)
        Me.CheckBox5.TabIndex = 101
        Me.CheckBox5.Text = "Unterstützung einbeziehen"
        '
        'Label30
        '
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Location = New System.Drawing.Point(120, 248)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 32)
        Me.Label30.TabIndex = 102
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Location = New System.Drawing.Point(168, 248)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 32)
        Me.Label31.TabIndex = 103
        '
        'Label32
        '
        Me.Label32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label32.Location = New System.Drawing.Point(216, 248)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 32)
        Me.Label32.TabIndex = 104
        '
        'Label33
        '
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Location = New System.Drawing.Point(264, 248)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(44, 32)
        Me.Label33.TabIndex = 105
        '
        'Label34
        '
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Location = New System.Drawing.Point(312, 248)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(44, 32)
        Me.Label34.TabIndex = 106
        '
        'Label35
        '
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Location = New System.Drawing.Point(360, 248)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(44, 32)
        Me.Label35.TabIndex = 107
        '
        'Label36
        '
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Location = New System.Drawing.Point(408, 248)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(44, 32)
        Me.Label36.TabIndex = 108
        '
        'Label37
        '
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Location = New System.Drawing.Point(456, 248)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(44, 32)
        Me.Label37.TabIndex = 109
        '
        'Label38
        '
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Location = New System.Drawing.Point(504, 248)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(44, 32)
        Me.Label38.TabIndex = 110
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Location = New System.Drawing.Point(552, 248)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(44, 32)
        Me.Label39.TabIndex = 111
        '
        'TXTV21
        '
        Me.TXTV21.Location = New System.Drawing.Point(120, 284)
        Me.TXTV21.Name = "TXTV21"
        Me.TXTV21.Size = New System.Drawing.Size(44, 20)
        Me.TXTV21.TabIndex = 112
        '
        'TXTV22
        '
        Me.TXTV22.Location = New System.Drawing.Point(168, 284)
        Me.TXTV22.Name = "TXTV22"
        Me.TXTV22.Size = New System.Drawing.Size(44, 20)
        Me.TXTV22.TabIndex = 113
        '
        'TXTV23
        '
        Me.TXTV23.Location = New System.Drawing.Point(216, 284)
        Me.TXTV23.Name = "TXTV23"
        Me.TXTV23.Size = New System.Drawing.Size(44, 20)
        Me.TXTV23.TabIndex = 114
        '
        'TXTV24
        '
        Me.TXTV24.Location = New System.Drawing.Point(264, 284)
        Me.TXTV24.Name = "TXTV24"
        Me.TXTV24.Size = New System.Drawing.Size(44, 20)
        Me.TXTV24.TabIndex = 115
        '
        'TXTV25
        '
        Me.TXTV25.Location = New System.Drawing.Point(312, 284)
        Me.TXTV25.Name = "TXTV25"
        Me.TXTV25.Size = New System.Drawing.Size(44, 20)
        Me.TXTV25.TabIndex = 116
        '
        'TXTV26
        '
        Me.TXTV26.Location = New System.Drawing.Point(360, 284)
        Me.TXTV26.Name = "TXTV26"
        Me.TXTV26.Size = New System.Drawing.Size(44, 20)
        Me.TXTV26.TabIndex = 117
        '
        'TXTV27
        '
        Me.TXTV27.Location = New System.Drawing.Point(408, 284)
        Me.TXTV27.Name = "TXTV27"
        Me.TXTV27.Size = New System.Drawing.Size(44, 20)
        Me.TXTV27.TabIndex = 118
        '
        'TXTV28
        '
        Me.TXTV28.Location = New System.Drawing.Point(456, 284)
        Me.TXTV28.Name = "TXTV28"
        Me.TXTV28.Size = New System.Drawing.Size(44, 20)
        Me.TXTV28.TabIndex = 119
        '
        'TXTV29
        '
        Me.TXTV29.Location = New System.Drawing.Point(504, 284)
        Me.TXTV29.Name = "TXTV29"
        Me.TXTV29.Size = New System.Drawing.Size(44, 20)
        Me.TXTV29.TabIndex = 120
        '
        'TXTV210
        '
        Me.TXTV210.Location = New System.Drawing.Point(552, 284)
        Me.TXTV210.Name = "TXTV210"
        Me.TXTV210.Size = New System.Drawing.Size(44, 20)
        Me.TXTV210.TabIndex = 121
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 308)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(104, 20)
        Me.Label26.TabIndex = 122
        Me.Label26.Text = "Rüstung"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTVS21
        '
        Me.TXTVS21.Location = New System.Drawing.Point(120, 308)
        Me.TXTVS21.Name = "TXTVS21"
        Me.TXTVS21.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS21.TabIndex = 123
        '
        'TXTVS22
        '
        Me.TXTVS22.Location = New System.Drawing.Point(168, 308)
        Me.TXTVS22.Name = "TXTVS22"
        Me.TXTVS22.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS22.TabIndex = 124
        '
        'TXTVS23
        '
        Me.TXTVS23.Location = New System.Drawing.Point(216, 308)
        Me.TXTVS23.Name = "TXTVS23"
        Me.TXTVS23.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS23.TabIndex = 125
        '
        'TXTVS24
        '
        Me.TXTVS24.Location = New System.Drawing.Point(264, 308)
        Me.TXTVS24.Name = "TXTVS24"
        Me.TXTVS24.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS24.TabIndex = 126
        '
        'TXTVS25
        '
        Me.TXTVS25.Location = New System.Drawing.Point(312, 308)
        Me.TXTVS25.Name = "TXTVS25"
        Me.TXTVS25.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS25.TabIndex = 127
        '
        'TXTVS26
        '
        Me.TXTVS26.Location = New System.Drawing.Point(360, 308)
        Me.TXTVS26.Name = "TXTVS26"
        Me.TXTVS26.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS26.TabIndex = 128
        '
        'TXTVS27
        '
        Me.TXTVS27.Location = New System.Drawing.Point(408, 308)
        Me.TXTVS27.Name = "TXTVS27"
        Me.TXTVS27.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS27.TabIndex = 129
        '
        'TXTVS28
        '
        Me.TXTVS28.Location = New System.Drawing.Point(456, 308)
        Me.TXTVS28.Name = "TXTVS28"
        Me.TXTVS28.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS28.TabIndex = 130
        '
        'TXTVS29
        '
        Me.TXTVS29.Location = New System.Drawing.Point(504, 308)
        Me.TXTVS29.Name = "TXTVS29"
        Me.TXTVS29.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS29.TabIndex = 131
        '
        'TXTVS210
        '
        Me.TXTVS210.Location = New System.Drawing.Point(552, 308)
        Me.TXTVS210.Name = "TXTVS210"
        Me.TXTVS210.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS210.TabIndex = 132
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 332)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(104, 20)
        Me.Label27.TabIndex = 133
        Me.Label27.Text = "Verluste"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTVV21
        '
        Me.TXTVV21.Location = New System.Drawing.Point(120, 332)
        Me.TXTVV21.Name = "TXTVV21"
        Me.TXTVV21.ReadOnly = True
        Me.TXTVV21.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV21.TabIndex = 134
        '
        'TXTVV22
        '
        Me.TXTVV22.Location = New System.Drawing.Point(168, 332)
        Me.TXTVV22.Name = "TXTVV22"
        Me.TXTVV22.ReadOnly = True
        Me.TXTVV22.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV22.TabIndex = 135
        '
        'TXTVV23
        '
        Me.TXTVV23.Location = New System.Drawing.Point(216, 332)
        Me.TXTVV23.Name = "TXTVV23"
        Me.TXTVV23.ReadOnly = True
        Me.TXTVV23.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV23.TabIndex = 136
        '
        'TXTVV24
        '
        Me.TXTVV24.Location = New System.Drawing.Point(264, 332)
        Me.TXTVV24.Name = "TXTVV24"
        Me.TXTVV24.ReadOnly = True
        Me.TXTVV24.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV24.TabIndex = 137
        '
        'TXTVV25
        '
        Me.TXTVV25.Location = New System.Drawing.Point(312, 332)
        Me.TXTVV25.Name = "TXTVV25"
        Me.TXTVV25.ReadOnly = True
        Me.TXTVV25.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV25.TabIndex = 138
        '
        'TXTVV26
        '
        Me.TXTVV26.Location = New System.Drawing.Point(360, 332)
        Me.TXTVV26.Name = "TXTVV26"
        Me.TXTVV26.ReadOnly = True
        Me.TXTVV26.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV26.TabIndex = 139
        '
        'TXTVV27
        '
        Me.TXTVV27.Location = New System.Drawing.Point(408, 332)
        Me.TXTVV27.Name = "TXTVV27"
        Me.TXTVV27.ReadOnly = True
        Me.TXTVV27.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV27.TabIndex = 140
        '
        'TXTVV28
        '
        Me.TXTVV28.Location = New System.Drawing.Point(456, 332)
        Me.TXTVV28.Name = "TXTVV28"
        Me.TXTVV28.ReadOnly = True
        Me.TXTVV28.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV28.TabIndex = 141
        '
        'TXTVV29
        '
        Me.TXTVV29.Location = New System.Drawing.Point(504, 332)
        Me.TXTVV29.Name = "TXTVV29"
        Me.TXTVV29.ReadOnly = True
        Me.TXTVV29.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV29.TabIndex = 142
        '
        'TXTVV210
        '
        Me.TXTVV210.Location = New System.Drawing.Point(552, 332)
        Me.TXTVV210.Name = "TXTVV210"
        Me.TXTVV210.ReadOnly = True
        Me.TXTVV210.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV210.TabIndex = 143
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(608, 248)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(272, 24)
        Me.CheckBox3.TabIndex = 144
        Me.CheckBox3.Text = "Held (Off, Deff Inf, Deff Kav, Off %, Deff %)"
        '
        'TXTDEFFHOFF2
        '
        Me.TXTDEFFHOFF2.Location = New System.Drawing.Point(608, 284)
        Me.TXTDEFFHOFF2.Name = "TXTDEFFHOFF2"
        Me.TXTDEFFHOFF2.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFHOFF2.TabIndex = 145
        Me.ToolTip1.SetToolTip(Me.TXTDEFFHOFF2, "Angriffswert des Helden")
        '
        'TXTDEFFHDEFFI2
        '
        Me.TXTDEFFHDEFFI2.Location = New System.Drawing.Point(662, 284)
        Me.TXTDEFFHDEFFI2.Name = "TXTDEFFHDEFFI2"
        Me.TXTDEFFHDEFFI2.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFHDEFFI2.TabIndex = 146
        Me.ToolTip1.SetToolTip(Me.TXTDEFFHDEFFI2, "Verteidigung gegen Infanterie")
        '
        'TXTDEFFHDEFFK2
        '
        Me.TXTDEFFHDEFFK2.Location = New System.Drawing.Point(716, 284)
        Me.TXTDEFFHDEFFK2.Name = "TXTDEFFHDEFFK2"
        Me.TXTDEFFHDEFFK2.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFHDEFFK2.TabIndex = 147
        Me.ToolTip1.SetToolTip(Me.TXTDEFFHDEFFK2, "Verteidigung gegen Kavallerie")
        '
        'TXTDEFFHFOFFP2
        '
        Me.TXTDEFFHFOFFP2.Location = New System.Drawing.Point(770, 284)
        Me.TXTDEFFHFOFFP2.Name = "TXTDEFFHFOFFP2"
        Me.TXTDEFFHFOFFP2.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFHFOFFP2.TabIndex = 148
        Me.ToolTip1.SetToolTip(Me.TXTDEFFHFOFFP2, "Off-Bonus %")
        '
        'TXTDEFFHDEFFP2
        '
        Me.TXTDEFFHDEFFP2.Location = New System.Drawing.Point(824, 284)
        Me.TXTDEFFHDEFFP2.Name = "TXTDEFFHDEFFP2"
        Me.TXTDEFFHDEFFP2.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFHDEFFP2.TabIndex = 149
        Me.ToolTip1.SetToolTip(Me.TXTDEFFHDEFFP2, "Deff-Bonus %")
        '
        'PictureBox5
        '
        Me.PictureBox5.Location = New System.Drawing.Point(8, 358)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(872, 2)
        Me.PictureBox5.TabIndex = 150
        Me.PictureBox5.TabStop = False
        '
        'ComboBox4
        '
        Me.ComboBox4.Items.AddRange(New Object() {"Römer", "Germane", "Gallier"})
        Me.ComboBox4.Location = New System.Drawing.Point(8, 372)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(104, 21)
        Me.ComboBox4.TabIndex = 151
        Me.ComboBox4.Text = "Unterstützung 2"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(608, 428)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(272, 20)
        Me.CheckBox6.TabIndex = 152
        Me.CheckBox6.Text = "Unterstützung einbeziehen"
        '
        'Label43
        '
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Location = New System.Drawing.Point(120, 368)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(44, 32)
        Me.Label43.TabIndex = 153
        '
        'Label44
        '
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Location = New System.Drawing.Point(168, 368)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(44, 32)
        Me.Label44.TabIndex = 154
        '
        'Label45
        '
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Location = New System.Drawing.Point(216, 368)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 32)
        Me.Label45.TabIndex = 155
        '
        'Label46
        '
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Location = New System.Drawing.Point(264, 368)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(44, 32)
        Me.Label46.TabIndex = 156
        '
        'Label47
        '
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Location = New System.Drawing.Point(312, 368)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(44, 32)
        Me.Label47.TabIndex = 157
        '
        'Label48
        '
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Location = New System.Drawing.Point(360, 368)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(44, 32)
        Me.Label48.TabIndex = 158
        '
        'Label49
        '
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Location = New System.Drawing.Point(408, 368)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(44, 32)
        Me.Label49.TabIndex = 159
        '
        'Label50
        '
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Location = New System.Drawing.Point(456, 368)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(44, 32)
        Me.Label50.TabIndex = 160
        '
        'Label51
        '
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Location = New System.Drawing.Point(504, 368)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(44, 32)
        Me.Label51.TabIndex = 161
        '
        'Label52
        '
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Location = New System.Drawing.Point(552, 368)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(44, 32)
        Me.Label52.TabIndex = 162
        '
        'TXTV31
        '
        Me.TXTV31.Location = New System.Drawing.Point(120, 404)
        Me.TXTV31.Name = "TXTV31"
        Me.TXTV31.Size = New System.Drawing.Size(44, 20)
        Me.TXTV31.TabIndex = 163
        '
        'TXTV32
        '
        Me.TXTV32.Location = New System.Drawing.Point(168, 404)
        Me.TXTV32.Name = "TXTV32"
        Me.TXTV32.Size = New System.Drawing.Size(44, 20)
        Me.TXTV32.TabIndex = 164
        '
        'TXTv33
        '
        Me.TXTv33.Location = New System.Drawing.Point(216, 404)
        Me.TXTv33.Name = "TXTv33"
        Me.TXTv33.Size = New System.Drawing.Size(44, 20)
        Me.TXTv33.TabIndex = 165
        '
        'TXTV34
        '
        Me.TXTV34.Location = New System.Drawing.Point(264, 404)
        Me.TXTV34.Name = "TXTV34"
        Me.TXTV34.Size = New System.Drawing.Size(44, 20)
        Me.TXTV34.TabIndex = 166
        '
        'TXTV35
        '
        Me.TXTV35.Location = New System.Drawing.Point(312, 404)
        Me.TXTV35.Name = "TXTV35"
        Me.TXTV35.Size = New System.Drawing.Size(44, 20)
        Me.TXTV35.TabIndex = 167
        '
        'TXTV36
        '
        Me.TXTV36.Location = New System.Drawing.Point(360, 404)
        Me.TXTV36.Name = "TXTV36"
        Me.TXTV36.Size = New System.Drawing.Size(44, 20)
        Me.TXTV36.TabIndex = 168
        '
        'TXTV37
        '
        Me.TXTV37.Location = New System.Drawing.Point(408, 404)
        Me.TXTV37.Name = "TXTV37"
        Me.TXTV37.Size = New System.Drawing.Size(44, 20)
        Me.TXTV37.TabIndex = 169
        '
        'TXTV38
        '
        Me.TXTV38.Location = New System.Drawing.Point(456, 404)
        Me.TXTV38.Name = "TXTV38"
        Me.TXTV38.Size = New System.Drawing.Size(44, 20)
        Me.TXTV38.TabIndex = 170
        '
        'TXTV39
        '
        Me.TXTV39.Location = New System.Drawing.Point(504, 404)
        Me.TXTV39.Name = "TXTV39"
        Me.TXTV39.Size = New System.Drawing.Size(44, 20)
        Me.TXTV39.TabIndex = 171
        '
        'TXTV310
        '
        Me.TXTV310.Location = New System.Drawing.Point(552, 404)
        Me.TXTV310.Name = "TXTV310"
        Me.TXTV310.Size = New System.Drawing.Size(44, 20)
        Me.TXTV310.TabIndex = 172
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 428)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(104, 20)
        Me.Label28.TabIndex = 173
        Me.Label28.Text = "Rüstung"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTVS31
        '
        Me.TXTVS31.Location = New System.Drawing.Point(120, 428)
        Me.TXTVS31.Name = "TXTVS31"
        Me.TXTVS31.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS31.TabIndex = 174
        '
        'TXTVS32
        '
        Me.TXTVS32.Location = New System.Drawing.Point(168, 428)
        Me.TXTVS32.Name = "TXTVS32"
        Me.TXTVS32.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS32.TabIndex = 175
        '
        'TXTVS33
        '
        Me.TXTVS33.Location = New System.Drawing.Point(216, 428)
        Me.TXTVS33.Name = "TXTVS33"
        Me.TXTVS33.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS33.TabIndex = 176
        '
        'TXTVS34
        '
        Me.TXTVS34.Location = New System.Drawing.Point(264, 428)
        Me.TXTVS34.Name = "TXTVS34"
        Me.TXTVS34.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS34.TabIndex = 177
        '
        'TXTVS35
        '
        Me.TXTVS35.Location = New System.Drawing.Point(312, 428)
        Me.TXTVS35.Name = "TXTVS35"
        Me.TXTVS35.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS35.TabIndex = 178
        '
        'TXTVS36
        '
        Me.TXTVS36.Location = New System.Drawing.Point(360, 428)
        Me.TXTVS36.Name = "TXTVS36"
        Me.TXTVS36.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS36.TabIndex = 179
        '
        'TXTVS37
        '
        Me.TXTVS37.Location = New System.Drawing.Point(408, 428)
        Me.TXTVS37.Name = "TXTVS37"
        Me.TXTVS37.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS37.TabIndex = 180
        '
        'TXTVS38
        '
        Me.TXTVS38.Location = New System.Drawing.Point(456, 428)
        Me.TXTVS38.Name = "TXTVS38"
        Me.TXTVS38.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS38.TabIndex = 181
        '
        'TXTVS39
        '
        Me.TXTVS39.Location = New System.Drawing.Point(504, 428)
        Me.TXTVS39.Name = "TXTVS39"
        Me.TXTVS39.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS39.TabIndex = 182
        '
        'TXTVS310
        '
        Me.TXTVS310.Location = New System.Drawing.Point(552, 428)
        Me.TXTVS310.Name = "TXTVS310"
        Me.TXTVS310.Size = New System.Drawing.Size(44, 20)
        Me.TXTVS310.TabIndex = 183
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 452)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(104, 20)
        Me.Label29.TabIndex = 184
        Me.Label29.Text = "Verluste"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTVV31
        '
        Me.TXTVV31.Location = New System.Drawing.Point(120, 452)
        Me.TXTVV31.Name = "TXTVV31"
        Me.TXTVV31.ReadOnly = True
        Me.TXTVV31.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV31.TabIndex = 185
        '
        'TXTVV32
        '
        Me.TXTVV32.Location = New System.Drawing.Point(168, 452)
        Me.TXTVV32.Name = "TXTVV32"
        Me.TXTVV32.ReadOnly = True
        Me.TXTVV32.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV32.TabIndex = 186
        '
        'TXTVV33
        '
        Me.TXTVV33.Location = New System.Drawing.Point(216, 452)
        Me.TXTVV33.Name = "TXTVV33"
        Me.TXTVV33.ReadOnly = True
        Me.TXTVV33.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV33.TabIndex = 187
        '
        'TXTVV34
        '
        Me.TXTVV34.Location = New System.Drawing.Point(264, 452)
        Me.TXTVV34.Name = "TXTVV34"
        Me.TXTVV34.ReadOnly = True
        Me.TXTVV34.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV34.TabIndex = 188
        '
        'TXTVV35
        '
        Me.TXTVV35.Location = New System.Drawing.Point(312, 452)
        Me.TXTVV35.Name = "TXTVV35"
        Me.TXTVV35.ReadOnly = True
        Me.TXTVV35.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV35.TabIndex = 189
        '
        'TXTVV36
        '
        Me.TXTVV36.Location = New System.Drawing.Point(360, 452)
        Me.TXTVV36.Name = "TXTVV36"
        Me.TXTVV36.ReadOnly = True
        Me.TXTVV36.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV36.TabIndex = 190
        '
        'TXTVV37
        '
        Me.TXTVV37.Location = New System.Drawing.Point(408, 452)
        Me.TXTVV37.Name = "TXTVV37"
        Me.TXTVV37.ReadOnly = True
        Me.TXTVV37.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV37.TabIndex = 191
        '
        'TXTVV38
        '
        Me.TXTVV38.Location = New System.Drawing.Point(456, 452)
        Me.TXTVV38.Name = "TXTVV38"
        Me.TXTVV38.ReadOnly = True
        Me.TXTVV38.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV38.TabIndex = 192
        '
        'TXTVV39
        '
        Me.TXTVV39.Location = New System.Drawing.Point(504, 452)
        Me.TXTVV39.Name = "TXTVV39"
        Me.TXTVV39.ReadOnly = True
        Me.TXTVV39.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV39.TabIndex = 193
        '
        'TXTVV310
        '
        Me.TXTVV310.Location = New System.Drawing.Point(552, 452)
        Me.TXTVV310.Name = "TXTVV310"
        Me.TXTVV310.ReadOnly = True
        Me.TXTVV310.Size = New System.Drawing.Size(44, 20)
        Me.TXTVV310.TabIndex = 194
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(608, 368)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(272, 24)
        Me.CheckBox4.TabIndex = 195
        Me.CheckBox4.Text = "Held (Off, Deff Inf, Deff Kav, Off %, Deff %)"
        '
        'TXTDEFFHOFF3
        '
        Me.TXTDEFFHOFF3.Location = New System.Drawing.Point(608, 404)
        Me.TXTDEFFHOFF3.Name = "TXTDEFFHOFF3"
        Me.TXTDEFFHOFF3.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFHOFF3.TabIndex = 196
        Me.ToolTip1.SetToolTip(Me.TXTDEFFHOFF3, "Angriffswert des Helden")
        '
        'TXTDEFFHDEFFi3
        '
        Me.TXTDEFFHDEFFi3.Location = New System.Drawing.Point(662, 404)
        Me.TXTDEFFHDEFFi3.Name = "TXTDEFFHDEFFi3"
        Me.TXTDEFFHDEFFi3.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFHDEFFi3.TabIndex = 197
        Me.ToolTip1.SetToolTip(Me.TXTDEFFHDEFFi3, "Verteidigung gegen Infanterie")
        '
        'TXTDEFFHDEFFK3
        '
        Me.TXTDEFFHDEFFK3.Location = New System.Drawing.Point(716, 404)
        Me.TXTDEFFHDEFFK3.Name = "TXTDEFFHDEFFK3"
        Me.TXTDEFFHDEFFK3.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFHDEFFK3.TabIndex = 198
        Me.ToolTip1.SetToolTip(Me.TXTDEFFHDEFFK3, "Verteidigung gegen Kavallerie")
        '
        'TXTDEFFHFOFFp3
        '
        Me.TXTDEFFHFOFFp3.Location = New System.Drawing.Point(770, 404)
        Me.TXTDEFFHFOFFp3.Name = "TXTDEFFHFOFFp3"
        Me.TXTDEFFHFOFFp3.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFHFOFFp3.TabIndex = 199
        Me.ToolTip1.SetToolTip(Me.TXTDEFFHFOFFp3, "Off-Bonus %")
        '
        'TXTDEFFHDEFFp3
        '
        Me.TXTDEFFHDEFFp3.Location = New System.Drawing.Point(824, 404)
        Me.TXTDEFFHDEFFp3.Name = "TXTDEFFHDEFFp3"
        Me.TXTDEFFHDEFFp3.Size = New System.Drawing.Size(48, 20)
        Me.TXTDEFFHDEFFp3.TabIndex = 200
        Me.ToolTip1.SetToolTip(Me.TXTDEFFHDEFFp3, "Deff-Bonus %")
        '
        'PictureBox6
        '
        Me.PictureBox6.Location = New System.Drawing.Point(8, 478)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(872, 2)
        Me.PictureBox6.TabIndex = 201
        Me.PictureBox6.TabStop = False
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 488)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(152, 20)
        Me.Label40.TabIndex = 202
        Me.Label40.Text = "Einwohner Angreifer"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTAEW
        '
        Me.TXTAEW.Location = New System.Drawing.Point(160, 488)
        Me.TXTAEW.Name = "TXTAEW"
        Me.TXTAEW.Size = New System.Drawing.Size(48, 20)
        Me.TXTAEW.TabIndex = 203
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(228, 488)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(152, 20)
        Me.Label41.TabIndex = 204
        Me.Label41.Text = "Einwohner Verteidiger"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTVEW
        '
        Me.TXTVEW.Location = New System.Drawing.Point(380, 488)
        Me.TXTVEW.Name = "TXTVEW"
        Me.TXTVEW.Size = New System.Drawing.Size(48, 20)
        Me.TXTVEW.TabIndex = 205
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(448, 488)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(152, 20)
        Me.Label42.TabIndex = 206
        Me.Label42.Text = "Mauer-Stufe"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTMauer
        '
        Me.TXTMauer.Location = New System.Drawing.Point(600, 488)
        Me.TXTMauer.Name = "TXTMauer"
        Me.TXTMauer.Size = New System.Drawing.Size(48, 20)
        Me.TXTMauer.TabIndex = 207
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(668, 488)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(152, 20)
        Me.Label53.TabIndex = 208
        Me.Label53.Text = "Palast/Residenz-Stufe"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TXTPalast
        '
        Me.TXTPalast.Location = New System.Drawing.Point(820, 488)
        Me.TXTPalast.Name = "TXTPalast"
        Me.TXTPalast.Size = New System.Drawing.Size(48, 20)
        Me.TXTPalast.TabIndex = 209
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 520)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(80, 24)
        Me.RadioButton1.TabIndex = 210
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Normal"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(96, 520)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(80, 24)
        Me.RadioButton2.TabIndex = 211
        Me.RadioButton2.Text = "Raubzug"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(232, 520)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(200, 24)
        Me.Button1.TabIndex = 212
        Me.Button1.Text = "Kampf simulieren"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(448, 520)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(200, 24)
        Me.Button2.TabIndex = 213
        Me.Button2.Text = "Späherkampf"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(664, 520)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(200, 24)
        Me.Button3.TabIndex = 214
        Me.Button3.Text = "Katapulte"
        '
        'Kampfsimulator
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(888, 552)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtA1)
        Me.Controls.Add(Me.txtA2)
        Me.Controls.Add(Me.txtA3)
        Me.Controls.Add(Me.txtA4)
        Me.Controls.Add(Me.txtA5)
        Me.Controls.Add(Me.TXTA6)
        Me.Controls.Add(Me.TxtA7)
        Me.Controls.Add(Me.TxtA8)
        Me.Controls.Add(Me.TXTA9)
        Me.Controls.Add(Me.TXTA10)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TXTAS1)
        Me.Controls.Add(Me.TXTAS2)
        Me.Controls.Add(Me.txtAS3)
        Me.Controls.Add(Me.TXTAs4)
        Me.Controls.Add(Me.TXTAs5)
        Me.Controls.Add(Me.TXTAS6)
        Me.Controls.Add(Me.TXTAs7)
        Me.Controls.Add(Me.TXTAs8)
        Me.Controls.Add(Me.TXTAs9)
        Me.Controls.Add(Me.TXTAS10)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TXTAV1)
        Me.Controls.Add(Me.TXTAv2)
        Me.Controls.Add(Me.TXTAV3)
        Me.Controls.Add(Me.TXTAV4)
        Me.Controls.Add(Me.TXTAV5)
        Me.Controls.Add(Me.TXTAV6)
        Me.Controls.Add(Me.TXTAV7)
        Me.Controls.Add(Me.TXTAV8)
        Me.Controls.Add(Me.TXTAV9)
        Me.Controls.Add(Me.TXTAV10)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.TXToffhoff)
        Me.Controls.Add(Me.TXToffhdeffi)
        Me.Controls.Add(Me.TXToffhdeffk)
        Me.Controls.Add(Me.TXToffhoffp)
        Me.Controls.Add(Me.TXToffhdeffp)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.label11)
        Me.Controls.Add(Me.label12)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.label15)
        Me.Controls.Add(Me.label16)
        Me.Controls.Add(Me.label17)
        Me.Controls.Add(Me.label18)
        Me.Controls.Add(Me.label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TXTV1)
        Me.Controls.Add(Me.TXTV2)
        Me.Controls.Add(Me.TXTV3)
        Me.Controls.Add(Me.TXTV4)
        Me.Controls.Add(Me.TXTV5)
        Me.Controls.Add(Me.TXTV6)
        Me.Controls.Add(Me.TXTV7)
        Me.Controls.Add(Me.TXTV8)
        Me.Controls.Add(Me.TXTV9)
        Me.Controls.Add(Me.TXTV10)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TXTVS1)
        Me.Controls.Add(Me.TXTVS2)
        Me.Controls.Add(Me.TXTVS3)
        Me.Controls.Add(Me.TXTVS4)
        Me.Controls.Add(Me.TXTVS5)
        Me.Controls.Add(Me.TXTVS6)
        Me.Controls.Add(Me.TXTVS7)
        Me.Controls.Add(Me.TXTVS8)
        Me.Controls.Add(Me.TXTVS9)
        Me.Controls.Add(Me.TXTVS10)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TXTVV1)
        Me.Controls.Add(Me.TXTVV2)
        Me.Controls.Add(Me.TXTVV3)
        Me.Controls.Add(Me.TXTVV4)
        Me.Controls.Add(Me.TXTVV5)
        Me.Controls.Add(Me.TXTVV6)
        Me.Controls.Add(Me.TXTVV7)
        Me.Controls.Add(Me.TXTVV8)
        Me.Controls.Add(Me.TXTVV9)
        Me.Controls.Add(Me.TXTVV10)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.TXTDeffhoff)
        Me.Controls.Add(Me.TXTDEFFhdeffi)
        Me.Controls.Add(Me.TXTdeffhdeffk)
        Me.Controls.Add(Me.txtdeffhfoffp)
        Me.Controls.Add(Me.TXTdeffhdeffp)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.ComboBox3)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.TXTV21)
        Me.Controls.Add(Me.TXTV22)
        Me.Controls.Add(Me.TXTV23)
        Me.Controls.Add(Me.TXTV24)
        Me.Controls.Add(Me.TXTV25)
        Me.Controls.Add(Me.TXTV26)
        Me.Controls.Add(Me.TXTV27)
        Me.Controls.Add(Me.TXTV28)
        Me.Controls.Add(Me.TXTV29)
        Me.Controls.Add(Me.TXTV210)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TXTVS21)
        Me.Controls.Add(Me.TXTVS22)
        Me.Controls.Add(Me.TXTVS23)
        Me.Controls.Add(Me.TXTVS24)
        Me.Controls.Add(Me.TXTVS25)
        Me.Controls.Add(Me.TXTVS26)
        Me.Controls.Add(Me.TXTVS27)
        Me.Controls.Add(Me.TXTVS28)
        Me.Controls.Add(Me.TXTVS29)
        Me.Controls.Add(Me.TXTVS210)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.TXTVV21)
        Me.Controls.Add(Me.TXTVV22)
        Me.Controls.Add(Me.TXTVV23)
        Me.Controls.Add(Me.TXTVV24)
        Me.Controls.Add(Me.TXTVV25)
        Me.Controls.Add(Me.TXTVV26)
        Me.Controls.Add(Me.TXTVV27)
        Me.Controls.Add(Me.TXTVV28)
        Me.Controls.Add(Me.TXTVV29)
        Me.Controls.Add(Me.TXTVV210)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.TXTDEFFHOFF2)
        Me.Controls.Add(Me.TXTDEFFHDEFFI2)
        Me.Controls.Add(Me.TXTDEFFHDEFFK2)
        Me.Controls.Add(Me.TXTDEFFHFOFFP2)
        Me.Controls.Add(Me.TXTDEFFHDEFFP2)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.ComboBox4)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.TXTV31)
        Me.Controls.Add(Me.TXTV32)
        Me.Controls.Add(Me.TXTv33)
        Me.Controls.Add(Me.TXTV34)
        Me.Controls.Add(Me.TXTV35)
        Me.Controls.Add(Me.TXTV36)
        Me.Controls.Add(Me.TXTV37)
        Me.Controls.Add(Me.TXTV38)
        Me.Controls.Add(Me.TXTV39)
        Me.Controls.Add(Me.TXTV310)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TXTVS31)
        Me.Controls.Add(Me.TXTVS32)
        Me.Controls.Add(Me.TXTVS33)
        Me.Controls.Add(Me.TXTVS34)
        Me.Controls.Add(Me.TXTVS35)
        Me.Controls.Add(Me.TXTVS36)
        Me.Controls.Add(Me.TXTVS37)
        Me.Controls.Add(Me.TXTVS38)
        Me.Controls.Add(Me.TXTVS39)
        Me.Controls.Add(Me.TXTVS310)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TXTVV31)
        Me.Controls.Add(Me.TXTVV32)
        Me.Controls.Add(Me.TXTVV33)
        Me.Controls.Add(Me.TXTVV34)
        Me.Controls.Add(Me.TXTVV35)
        Me.Controls.Add(Me.TXTVV36)
        Me.Controls.Add(Me.TXTVV37)
        Me.Controls.Add(Me.TXTVV38)
        Me.Controls.Add(Me.TXTVV39)
        Me.Controls.Add(Me.TXTVV310)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.TXTDEFFHOFF3)
        Me.Controls.Add(Me.TXTDEFFHDEFFi3)
        Me.Controls.Add(Me.TXTDEFFHDEFFK3)
        Me.Controls.Add(Me.TXTDEFFHFOFFp3)
        Me.Controls.Add(Me.TXTDEFFHDEFFp3)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.TXTAEW)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.TXTVEW)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.TXTMauer)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.TXTPalast)
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.RadioButton2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.Name = "Kampfsimulator"
        Me.Text = "Kampfsimulator"
        Me.ResumeLayout(False)

    End Sub
End Class
