Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New ComponentModel.Container()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(Form1))
        Panel1 = New Panel()
        Panel10 = New Panel()
        ToolStrip9 = New ToolStrip()
        ToolStripLabel5 = New ToolStripLabel()
        WebView24 = New Microsoft.Web.WebView2.WinForms.WebView2()
        ToolStrip8 = New ToolStrip()
        ToolStripButton14 = New ToolStripButton()
        ToolStripLabel8 = New ToolStripLabel()
        ToolStripButton15 = New ToolStripButton()
        ToolStripButton21 = New ToolStripButton()
        ToolStripButton20 = New ToolStripButton()
        ToolStripButton19 = New ToolStripButton()
        ToolStripButton22 = New ToolStripButton()
        ToolStripComboBox1 = New ToolStripComboBox()
        ToolStripButton23 = New ToolStripButton()
        ToolStripButton24 = New ToolStripButton()
        ToolStripButton25 = New ToolStripButton()
        Panel9 = New Panel()
        WebView23 = New Microsoft.Web.WebView2.WinForms.WebView2()
        ToolStrip7 = New ToolStrip()
        ToolStripButton6 = New ToolStripButton()
        ToolStripButton13 = New ToolStripButton()
        ToolStripButton16 = New ToolStripButton()
        ToolStripButton17 = New ToolStripButton()
        ToolStripButton18 = New ToolStripButton()
        ToolStripButton27 = New ToolStripButton()
        ToolStripButton28 = New ToolStripButton()
        Panel8 = New Panel()
        Label28 = New Label()
        Panel7 = New Panel()
        WebView21 = New Microsoft.Web.WebView2.WinForms.WebView2()
        ToolStrip6 = New ToolStrip()
        ToolStripLabel3 = New ToolStripLabel()
        Panel6 = New Panel()
        Panel11 = New Panel()
        WebView25 = New Microsoft.Web.WebView2.WinForms.WebView2()
        RichTextBox3 = New RichTextBox()
        ToolStrip5 = New ToolStrip()
        ToolStripLabel7 = New ToolStripLabel()
        ToolStripButton4 = New ToolStripButton()
        ToolStripButton5 = New ToolStripButton()
        Panel5 = New Panel()
        ToolStrip4 = New ToolStrip()
        ToolStripButton12 = New ToolStripButton()
        ToolStripLabel1 = New ToolStripLabel()
        ToolStripButton3 = New ToolStripButton()
        WebView22 = New Microsoft.Web.WebView2.WinForms.WebView2()
        Panel3 = New Panel()
        RichTextBox1 = New RichTextBox()
        ToolStrip1 = New ToolStrip()
        ToolStripLabel2 = New ToolStripLabel()
        ToolStripButton1 = New ToolStripButton()
        ToolStripButton8 = New ToolStripButton()
        ToolStripButton9 = New ToolStripButton()
        ToolStripButton10 = New ToolStripButton()
        Panel2 = New Panel()
        Button11 = New Button()
        Button10 = New Button()
        Label19 = New Label()
        Label18 = New Label()
        DateTimePicker1 = New DateTimePicker()
        Button6 = New Button()
        Label10 = New Label()
        Button5 = New Button()
        Button4 = New Button()
        Button3 = New Button()
        Label27 = New Label()
        Label26 = New Label()
        Label25 = New Label()
        Label24 = New Label()
        Label23 = New Label()
        Label22 = New Label()
        Label9 = New Label()
        Label8 = New Label()
        Label7 = New Label()
        Label21 = New Label()
        TextBox4 = New TextBox()
        TextBox3 = New TextBox()
        TextBox2 = New TextBox()
        TextBox1 = New TextBox()
        Button2 = New Button()
        Button1 = New Button()
        Label6 = New Label()
        Label5 = New Label()
        Label4 = New Label()
        Label3 = New Label()
        Label2 = New Label()
        Label1 = New Label()
        Panel4 = New Panel()
        Label20 = New Label()
        ToolStrip3 = New ToolStrip()
        ToolStripLabel6 = New ToolStripLabel()
        Label17 = New Label()
        Label16 = New Label()
        Button9 = New Button()
        Button8 = New Button()
        TextBox11 = New TextBox()
        TextBox10 = New TextBox()
        TextBox9 = New TextBox()
        Label15 = New Label()
        TextBox8 = New TextBox()
        Label14 = New Label()
        Label11 = New Label()
        Label12 = New Label()
        Label13 = New Label()
        TextBox5 = New TextBox()
        TextBox6 = New TextBox()
        TextBox7 = New TextBox()
        Button7 = New Button()
        ToolStrip2 = New ToolStrip()
        ToolStripLabel4 = New ToolStripLabel()
        ToolStripButton11 = New ToolStripButton()
        RichTextBox2 = New RichTextBox()
        Timer1 = New Timer(components)
        SaveFileDialog1 = New SaveFileDialog()
        Panel1.SuspendLayout()
        Panel10.SuspendLayout()
        ToolStrip9.SuspendLayout()
        CType(WebView24, ComponentModel.ISupportInitialize).BeginInit()
        ToolStrip8.SuspendLayout()
        Panel9.SuspendLayout()
        CType(WebView23, ComponentModel.ISupportInitialize).BeginInit()
        ToolStrip7.SuspendLayout()
        Panel8.SuspendLayout()
        Panel7.SuspendLayout()
        CType(WebView21, ComponentModel.ISupportInitialize).BeginInit()
        ToolStrip6.SuspendLayout()
        Panel6.SuspendLayout()
        Panel11.SuspendLayout()
        CType(WebView25, ComponentModel.ISupportInitialize).BeginInit()
        ToolStrip5.SuspendLayout()
        Panel5.SuspendLayout()
        ToolStrip4.SuspendLayout()
        CType(WebView22, ComponentModel.ISupportInitialize).BeginInit()
        Panel3.SuspendLayout()
        ToolStrip1.SuspendLayout()
        Panel2.SuspendLayout()
        Panel4.SuspendLayout()
        ToolStrip3.SuspendLayout()
        ToolStrip2.SuspendLayout()
        SuspendLayout()
        ' 
        ' Panel1
        ' 
        Panel1.Controls.Add(Panel10)
        Panel1.Controls.Add(Panel9)
        Panel1.Controls.Add(Panel8)
        Panel1.Controls.Add(Panel7)
        Panel1.Controls.Add(Panel6)
        Panel1.Controls.Add(Panel5)
        Panel1.Controls.Add(Panel3)
        Panel1.Controls.Add(Panel2)
        Panel1.Controls.Add(Panel4)
        Panel1.Controls.Add(RichTextBox2)
        Panel1.Dock = DockStyle.Fill
        Panel1.Location = New Point(0, 0)
        Panel1.Name = "Panel1"
        Panel1.Size = New Size(2053, 911)
        Panel1.TabIndex = 0
        ' 
        ' Panel10
        ' 
        Panel10.BorderStyle = BorderStyle.FixedSingle
        Panel10.Controls.Add(ToolStrip9)
        Panel10.Controls.Add(WebView24)
        Panel10.Controls.Add(ToolStrip8)
        Panel10.Location = New Point(1070, 513)
        Panel10.Name = "Panel10"
        Panel10.Size = New Size(655, 244)
        Panel10.TabIndex = 10
        ' 
        ' ToolStrip9
        ' 
        ToolStrip9.Dock = DockStyle.Bottom
        ToolStrip9.Items.AddRange(New ToolStripItem() {ToolStripLabel5})
        ToolStrip9.Location = New Point(0, 217)
        ToolStrip9.Name = "ToolStrip9"
        ToolStrip9.Size = New Size(653, 25)
        ToolStrip9.TabIndex = 2
        ToolStrip9.Text = "ToolStrip9"
        ' 
        ' ToolStripLabel5
        ' 
        ToolStripLabel5.Name = "ToolStripLabel5"
        ToolStripLabel5.Size = New Size(21, 22)
        ToolStripLabel5.Text = "url"
        ' 
        ' WebView24
        ' 
        WebView24.AllowExternalDrop = True
        WebView24.CreationProperties = Nothing
        WebView24.DefaultBackgroundColor = Color.White
        WebView24.Location = New Point(3, 25)
        WebView24.Name = "WebView24"
        WebView24.Size = New Size(138, 37)
        WebView24.TabIndex = 1
        WebView24.ZoomFactor = 1.0R
        ' 
        ' ToolStrip8
        ' 
        ToolStrip8.Items.AddRange(New ToolStripItem() {ToolStripButton14, ToolStripLabel8, ToolStripButton15, ToolStripButton21, ToolStripButton20, ToolStripButton19, ToolStripButton22, ToolStripComboBox1, ToolStripButton23, ToolStripButton24, ToolStripButton25})
        ToolStrip8.Location = New Point(0, 0)
        ToolStrip8.Name = "ToolStrip8"
        ToolStrip8.Size = New Size(653, 25)
        ToolStrip8.TabIndex = 0
        ToolStrip8.Text = "ToolStrip8"
        ' 
        ' ToolStripButton14
        ' 
        ToolStripButton14.Alignment = ToolStripItemAlignment.Right
        ToolStripButton14.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton14.Image = CType(resources.GetObject("ToolStripButton14.Image"), Image)
        ToolStripButton14.ImageTransparentColor = Color.Magenta
        ToolStripButton14.Name = "ToolStripButton14"
        ToolStripButton14.Size = New Size(23, 22)
        ToolStripButton14.Text = "X"
        ToolStripButton14.ToolTipText = "Stäng webb"
        ' 
        ' ToolStripLabel8
        ' 
        ToolStripLabel8.Name = "ToolStripLabel8"
        ToolStripLabel8.Size = New Size(90, 22)
        ToolStripLabel8.Text = "Annons / Webb"
        ' 
        ' ToolStripButton15
        ' 
        ToolStripButton15.Alignment = ToolStripItemAlignment.Right
        ToolStripButton15.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton15.Image = CType(resources.GetObject("ToolStripButton15.Image"), Image)
        ToolStripButton15.ImageTransparentColor = Color.Magenta
        ToolStripButton15.Name = "ToolStripButton15"
        ToolStripButton15.Size = New Size(23, 22)
        ToolStripButton15.Text = "_"
        ToolStripButton15.ToolTipText = "Förstora"
        ' 
        ' ToolStripButton21
        ' 
        ToolStripButton21.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton21.Image = CType(resources.GetObject("ToolStripButton21.Image"), Image)
        ToolStripButton21.ImageTransparentColor = Color.Magenta
        ToolStripButton21.Name = "ToolStripButton21"
        ToolStripButton21.Size = New Size(23, 22)
        ToolStripButton21.Text = "<"
        ToolStripButton21.ToolTipText = "Bakåt"
        ' 
        ' ToolStripButton20
        ' 
        ToolStripButton20.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton20.Image = CType(resources.GetObject("ToolStripButton20.Image"), Image)
        ToolStripButton20.ImageTransparentColor = Color.Magenta
        ToolStripButton20.Name = "ToolStripButton20"
        ToolStripButton20.Size = New Size(23, 22)
        ToolStripButton20.Text = ">"
        ToolStripButton20.ToolTipText = "Framåt"
        ' 
        ' ToolStripButton19
        ' 
        ToolStripButton19.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton19.Image = CType(resources.GetObject("ToolStripButton19.Image"), Image)
        ToolStripButton19.ImageTransparentColor = Color.Magenta
        ToolStripButton19.Name = "ToolStripButton19"
        ToolStripButton19.Size = New Size(23, 22)
        ToolStripButton19.Text = "¤"
        ToolStripButton19.ToolTipText = "Uppdatera"
        ' 
        ' ToolStripButton22
        ' 
        ToolStripButton22.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton22.Image = CType(resources.GetObject("ToolStripButton22.Image"), Image)
        ToolStripButton22.ImageTransparentColor = Color.Magenta
        ToolStripButton22.Name = "ToolStripButton22"
        ToolStripButton22.Size = New Size(23, 22)
        ToolStripButton22.Text = "X"
        ToolStripButton22.ToolTipText = "Stop"
        ' 
        ' ToolStripComboBox1
        ' 
        ToolStripComboBox1.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        ToolStripComboBox1.AutoCompleteSource = AutoCompleteSource.AllUrl
        ToolStripComboBox1.BackColor = SystemColors.ScrollBar
        ToolStripComboBox1.Name = "ToolStripComboBox1"
        ToolStripComboBox1.Size = New Size(300, 25)
        ' 
        ' ToolStripButton23
        ' 
        ToolStripButton23.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton23.Image = CType(resources.GetObject("ToolStripButton23.Image"), Image)
        ToolStripButton23.ImageTransparentColor = Color.Magenta
        ToolStripButton23.Name = "ToolStripButton23"
        ToolStripButton23.Size = New Size(23, 22)
        ToolStripButton23.Text = "G"
        ToolStripButton23.ToolTipText = "Gå"
        ' 
        ' ToolStripButton24
        ' 
        ToolStripButton24.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), Image)
        ToolStripButton24.ImageTransparentColor = Color.Magenta
        ToolStripButton24.Name = "ToolStripButton24"
        ToolStripButton24.Size = New Size(23, 22)
        ToolStripButton24.Text = "S"
        ToolStripButton24.ToolTipText = "Sök"
        ' 
        ' ToolStripButton25
        ' 
        ToolStripButton25.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton25.Image = CType(resources.GetObject("ToolStripButton25.Image"), Image)
        ToolStripButton25.ImageTransparentColor = Color.Magenta
        ToolStripButton25.Name = "ToolStripButton25"
        ToolStripButton25.Size = New Size(23, 22)
        ToolStripButton25.Text = "H"
        ToolStripButton25.ToolTipText = "Hem"
        ' 
        ' Panel9
        ' 
        Panel9.BorderStyle = BorderStyle.FixedSingle
        Panel9.Controls.Add(WebView23)
        Panel9.Controls.Add(ToolStrip7)
        Panel9.Location = New Point(614, 699)
        Panel9.Name = "Panel9"
        Panel9.Size = New Size(431, 97)
        Panel9.TabIndex = 9
        ' 
        ' WebView23
        ' 
        WebView23.AllowExternalDrop = True
        WebView23.CreationProperties = Nothing
        WebView23.DefaultBackgroundColor = Color.White
        WebView23.Location = New Point(3, 28)
        WebView23.Name = "WebView23"
        WebView23.Size = New Size(130, 30)
        WebView23.TabIndex = 2
        WebView23.ZoomFactor = 1.0R
        ' 
        ' ToolStrip7
        ' 
        ToolStrip7.Items.AddRange(New ToolStripItem() {ToolStripButton6, ToolStripButton13, ToolStripButton16, ToolStripButton17, ToolStripButton18, ToolStripButton27, ToolStripButton28})
        ToolStrip7.Location = New Point(0, 0)
        ToolStrip7.Name = "ToolStrip7"
        ToolStrip7.Size = New Size(429, 25)
        ToolStrip7.TabIndex = 1
        ToolStrip7.Text = "ToolStrip7"
        ' 
        ' ToolStripButton6
        ' 
        ToolStripButton6.Alignment = ToolStripItemAlignment.Right
        ToolStripButton6.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), Image)
        ToolStripButton6.ImageTransparentColor = Color.Magenta
        ToolStripButton6.Name = "ToolStripButton6"
        ToolStripButton6.Size = New Size(23, 22)
        ToolStripButton6.Text = "X"
        ' 
        ' ToolStripButton13
        ' 
        ToolStripButton13.Alignment = ToolStripItemAlignment.Right
        ToolStripButton13.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), Image)
        ToolStripButton13.ImageTransparentColor = Color.Magenta
        ToolStripButton13.Name = "ToolStripButton13"
        ToolStripButton13.Size = New Size(23, 22)
        ToolStripButton13.Text = "_"
        ToolStripButton13.ToolTipText = "Förstora"
        ' 
        ' ToolStripButton16
        ' 
        ToolStripButton16.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton16.Image = CType(resources.GetObject("ToolStripButton16.Image"), Image)
        ToolStripButton16.ImageTransparentColor = Color.Magenta
        ToolStripButton16.Name = "ToolStripButton16"
        ToolStripButton16.Size = New Size(52, 22)
        ToolStripButton16.Text = "Kontakt"
        ' 
        ' ToolStripButton17
        ' 
        ToolStripButton17.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton17.Image = CType(resources.GetObject("ToolStripButton17.Image"), Image)
        ToolStripButton17.ImageTransparentColor = Color.Magenta
        ToolStripButton17.Name = "ToolStripButton17"
        ToolStripButton17.Size = New Size(41, 22)
        ToolStripButton17.Text = "Setup"
        ' 
        ' ToolStripButton18
        ' 
        ToolStripButton18.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton18.Image = CType(resources.GetObject("ToolStripButton18.Image"), Image)
        ToolStripButton18.ImageTransparentColor = Color.Magenta
        ToolStripButton18.Name = "ToolStripButton18"
        ToolStripButton18.Size = New Size(42, 22)
        ToolStripButton18.Text = "Webb"
        ' 
        ' ToolStripButton27
        ' 
        ToolStripButton27.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton27.Image = CType(resources.GetObject("ToolStripButton27.Image"), Image)
        ToolStripButton27.ImageTransparentColor = Color.Magenta
        ToolStripButton27.Name = "ToolStripButton27"
        ToolStripButton27.Size = New Size(35, 22)
        ToolStripButton27.Text = "Prov"
        ' 
        ' ToolStripButton28
        ' 
        ToolStripButton28.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton28.Image = CType(resources.GetObject("ToolStripButton28.Image"), Image)
        ToolStripButton28.ImageTransparentColor = Color.Magenta
        ToolStripButton28.Name = "ToolStripButton28"
        ToolStripButton28.Size = New Size(47, 22)
        ToolStripButton28.Text = "Admin"
        ' 
        ' Panel8
        ' 
        Panel8.BackColor = SystemColors.ButtonFace
        Panel8.Controls.Add(Label28)
        Panel8.Location = New Point(614, 618)
        Panel8.Name = "Panel8"
        Panel8.Size = New Size(433, 75)
        Panel8.TabIndex = 7
        ' 
        ' Label28
        ' 
        Label28.AutoSize = True
        Label28.Font = New Font("Segoe UI", 36F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        Label28.Location = New Point(28, 7)
        Label28.Name = "Label28"
        Label28.Size = New Size(379, 65)
        Label28.TabIndex = 0
        Label28.Text = "This is the Count"
        ' 
        ' Panel7
        ' 
        Panel7.BorderStyle = BorderStyle.FixedSingle
        Panel7.Controls.Add(WebView21)
        Panel7.Controls.Add(ToolStrip6)
        Panel7.Location = New Point(615, 513)
        Panel7.Name = "Panel7"
        Panel7.Size = New Size(434, 98)
        Panel7.TabIndex = 6
        ' 
        ' WebView21
        ' 
        WebView21.AllowExternalDrop = True
        WebView21.CreationProperties = Nothing
        WebView21.DefaultBackgroundColor = Color.White
        WebView21.Location = New Point(3, 3)
        WebView21.Name = "WebView21"
        WebView21.Size = New Size(130, 30)
        WebView21.TabIndex = 1
        WebView21.ZoomFactor = 1.0R
        ' 
        ' ToolStrip6
        ' 
        ToolStrip6.Dock = DockStyle.Bottom
        ToolStrip6.Items.AddRange(New ToolStripItem() {ToolStripLabel3})
        ToolStrip6.Location = New Point(0, 71)
        ToolStrip6.Name = "ToolStrip6"
        ToolStrip6.Size = New Size(432, 25)
        ToolStrip6.TabIndex = 0
        ToolStrip6.Text = "ToolStrip6"
        ' 
        ' ToolStripLabel3
        ' 
        ToolStripLabel3.Name = "ToolStripLabel3"
        ToolStripLabel3.Size = New Size(48, 22)
        ToolStripLabel3.Text = "Annons"
        ' 
        ' Panel6
        ' 
        Panel6.BorderStyle = BorderStyle.FixedSingle
        Panel6.Controls.Add(Panel11)
        Panel6.Controls.Add(RichTextBox3)
        Panel6.Controls.Add(ToolStrip5)
        Panel6.Location = New Point(3, 3)
        Panel6.Margin = New Padding(5)
        Panel6.Name = "Panel6"
        Panel6.Size = New Size(434, 244)
        Panel6.TabIndex = 5
        ' 
        ' Panel11
        ' 
        Panel11.Controls.Add(WebView25)
        Panel11.Dock = DockStyle.Fill
        Panel11.Location = New Point(0, 45)
        Panel11.Name = "Panel11"
        Panel11.Size = New Size(432, 197)
        Panel11.TabIndex = 2
        ' 
        ' WebView25
        ' 
        WebView25.AllowExternalDrop = True
        WebView25.CreationProperties = Nothing
        WebView25.DefaultBackgroundColor = Color.White
        WebView25.Location = New Point(61, 35)
        WebView25.Name = "WebView25"
        WebView25.Size = New Size(138, 37)
        WebView25.TabIndex = 2
        WebView25.ZoomFactor = 1.0R
        ' 
        ' RichTextBox3
        ' 
        RichTextBox3.Dock = DockStyle.Top
        RichTextBox3.Font = New Font("Calibri", 9F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RichTextBox3.Location = New Point(0, 25)
        RichTextBox3.Margin = New Padding(10)
        RichTextBox3.Name = "RichTextBox3"
        RichTextBox3.Size = New Size(432, 20)
        RichTextBox3.TabIndex = 1
        RichTextBox3.Text = resources.GetString("RichTextBox3.Text")
        ' 
        ' ToolStrip5
        ' 
        ToolStrip5.Items.AddRange(New ToolStripItem() {ToolStripLabel7, ToolStripButton4, ToolStripButton5})
        ToolStrip5.Location = New Point(0, 0)
        ToolStrip5.Name = "ToolStrip5"
        ToolStrip5.Size = New Size(432, 25)
        ToolStrip5.TabIndex = 0
        ToolStrip5.Text = "ToolStrip5"
        ' 
        ' ToolStripLabel7
        ' 
        ToolStripLabel7.Name = "ToolStripLabel7"
        ToolStripLabel7.Size = New Size(35, 22)
        ToolStripLabel7.Text = "Hjälp"
        ' 
        ' ToolStripButton4
        ' 
        ToolStripButton4.Alignment = ToolStripItemAlignment.Right
        ToolStripButton4.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), Image)
        ToolStripButton4.ImageTransparentColor = Color.Magenta
        ToolStripButton4.Name = "ToolStripButton4"
        ToolStripButton4.Size = New Size(23, 22)
        ToolStripButton4.Text = "_"
        ToolStripButton4.ToolTipText = "Förstora"
        ' 
        ' ToolStripButton5
        ' 
        ToolStripButton5.Alignment = ToolStripItemAlignment.Right
        ToolStripButton5.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), Image)
        ToolStripButton5.ImageTransparentColor = Color.Magenta
        ToolStripButton5.Name = "ToolStripButton5"
        ToolStripButton5.Size = New Size(23, 22)
        ToolStripButton5.Text = "-"
        ToolStripButton5.ToolTipText = "Förminska"
        ' 
        ' Panel5
        ' 
        Panel5.BorderStyle = BorderStyle.FixedSingle
        Panel5.Controls.Add(ToolStrip4)
        Panel5.Controls.Add(WebView22)
        Panel5.Location = New Point(1070, 263)
        Panel5.Name = "Panel5"
        Panel5.Size = New Size(434, 244)
        Panel5.TabIndex = 4
        ' 
        ' ToolStrip4
        ' 
        ToolStrip4.Items.AddRange(New ToolStripItem() {ToolStripButton12, ToolStripLabel1, ToolStripButton3})
        ToolStrip4.Location = New Point(0, 0)
        ToolStrip4.Name = "ToolStrip4"
        ToolStrip4.Size = New Size(432, 25)
        ToolStrip4.TabIndex = 0
        ToolStrip4.Text = "ToolStrip4"
        ' 
        ' ToolStripButton12
        ' 
        ToolStripButton12.Alignment = ToolStripItemAlignment.Right
        ToolStripButton12.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), Image)
        ToolStripButton12.ImageTransparentColor = Color.Magenta
        ToolStripButton12.Name = "ToolStripButton12"
        ToolStripButton12.Size = New Size(23, 22)
        ToolStripButton12.Text = "X"
        ' 
        ' ToolStripLabel1
        ' 
        ToolStripLabel1.Name = "ToolStripLabel1"
        ToolStripLabel1.Size = New Size(48, 22)
        ToolStripLabel1.Text = "Annons"
        ' 
        ' ToolStripButton3
        ' 
        ToolStripButton3.Alignment = ToolStripItemAlignment.Right
        ToolStripButton3.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), Image)
        ToolStripButton3.ImageTransparentColor = Color.Magenta
        ToolStripButton3.Name = "ToolStripButton3"
        ToolStripButton3.Size = New Size(23, 22)
        ToolStripButton3.Text = "_"
        ToolStripButton3.ToolTipText = "Förstora"
        ' 
        ' WebView22
        ' 
        WebView22.AllowExternalDrop = True
        WebView22.CreationProperties = Nothing
        WebView22.DefaultBackgroundColor = Color.White
        WebView22.Location = New Point(147, 103)
        WebView22.Name = "WebView22"
        WebView22.Size = New Size(138, 37)
        WebView22.TabIndex = 2
        WebView22.ZoomFactor = 1.0R
        ' 
        ' Panel3
        ' 
        Panel3.Controls.Add(RichTextBox1)
        Panel3.Controls.Add(ToolStrip1)
        Panel3.Location = New Point(615, 263)
        Panel3.Name = "Panel3"
        Panel3.Size = New Size(434, 244)
        Panel3.TabIndex = 2
        ' 
        ' RichTextBox1
        ' 
        RichTextBox1.Dock = DockStyle.Fill
        RichTextBox1.Font = New Font("Calibri", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RichTextBox1.Location = New Point(0, 25)
        RichTextBox1.Name = "RichTextBox1"
        RichTextBox1.Size = New Size(434, 219)
        RichTextBox1.TabIndex = 1
        RichTextBox1.Text = ""
        ' 
        ' ToolStrip1
        ' 
        ToolStrip1.Items.AddRange(New ToolStripItem() {ToolStripLabel2, ToolStripButton1, ToolStripButton8, ToolStripButton9, ToolStripButton10})
        ToolStrip1.Location = New Point(0, 0)
        ToolStrip1.Name = "ToolStrip1"
        ToolStrip1.Size = New Size(434, 25)
        ToolStrip1.TabIndex = 0
        ToolStrip1.Text = "ToolStrip1"
        ' 
        ' ToolStripLabel2
        ' 
        ToolStripLabel2.Name = "ToolStripLabel2"
        ToolStripLabel2.Size = New Size(32, 22)
        ToolStripLabel2.Text = "Facit"
        ' 
        ' ToolStripButton1
        ' 
        ToolStripButton1.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), Image)
        ToolStripButton1.ImageTransparentColor = Color.Magenta
        ToolStripButton1.Name = "ToolStripButton1"
        ToolStripButton1.Size = New Size(66, 22)
        ToolStripButton1.Text = "Spara som"
        ' 
        ' ToolStripButton8
        ' 
        ToolStripButton8.Alignment = ToolStripItemAlignment.Right
        ToolStripButton8.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), Image)
        ToolStripButton8.ImageTransparentColor = Color.Magenta
        ToolStripButton8.Name = "ToolStripButton8"
        ToolStripButton8.Size = New Size(23, 22)
        ToolStripButton8.Text = "_"
        ToolStripButton8.ToolTipText = "Förstora"
        ' 
        ' ToolStripButton9
        ' 
        ToolStripButton9.Alignment = ToolStripItemAlignment.Right
        ToolStripButton9.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), Image)
        ToolStripButton9.ImageTransparentColor = Color.Magenta
        ToolStripButton9.Name = "ToolStripButton9"
        ToolStripButton9.Size = New Size(23, 22)
        ToolStripButton9.Text = "-"
        ToolStripButton9.ToolTipText = "Förminska"
        ' 
        ' ToolStripButton10
        ' 
        ToolStripButton10.Alignment = ToolStripItemAlignment.Right
        ToolStripButton10.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), Image)
        ToolStripButton10.ImageTransparentColor = Color.Magenta
        ToolStripButton10.Name = "ToolStripButton10"
        ToolStripButton10.Size = New Size(41, 22)
        ToolStripButton10.Text = "Setup"
        ' 
        ' Panel2
        ' 
        Panel2.BackColor = SystemColors.ButtonHighlight
        Panel2.BorderStyle = BorderStyle.FixedSingle
        Panel2.Controls.Add(Button11)
        Panel2.Controls.Add(Button10)
        Panel2.Controls.Add(Label19)
        Panel2.Controls.Add(Label18)
        Panel2.Controls.Add(DateTimePicker1)
        Panel2.Controls.Add(Button6)
        Panel2.Controls.Add(Label10)
        Panel2.Controls.Add(Button5)
        Panel2.Controls.Add(Button4)
        Panel2.Controls.Add(Button3)
        Panel2.Controls.Add(Label27)
        Panel2.Controls.Add(Label26)
        Panel2.Controls.Add(Label25)
        Panel2.Controls.Add(Label24)
        Panel2.Controls.Add(Label23)
        Panel2.Controls.Add(Label22)
        Panel2.Controls.Add(Label9)
        Panel2.Controls.Add(Label8)
        Panel2.Controls.Add(Label7)
        Panel2.Controls.Add(Label21)
        Panel2.Controls.Add(TextBox4)
        Panel2.Controls.Add(TextBox3)
        Panel2.Controls.Add(TextBox2)
        Panel2.Controls.Add(TextBox1)
        Panel2.Controls.Add(Button2)
        Panel2.Controls.Add(Button1)
        Panel2.Controls.Add(Label6)
        Panel2.Controls.Add(Label5)
        Panel2.Controls.Add(Label4)
        Panel2.Controls.Add(Label3)
        Panel2.Controls.Add(Label2)
        Panel2.Controls.Add(Label1)
        Panel2.Location = New Point(614, 12)
        Panel2.Name = "Panel2"
        Panel2.Size = New Size(434, 245)
        Panel2.TabIndex = 1
        ' 
        ' Button11
        ' 
        Button11.Location = New Point(348, 210)
        Button11.Name = "Button11"
        Button11.Size = New Size(60, 22)
        Button11.TabIndex = 51
        Button11.Text = "Count"
        Button11.UseVisualStyleBackColor = True
        ' 
        ' Button10
        ' 
        Button10.Location = New Point(270, 210)
        Button10.Name = "Button10"
        Button10.Size = New Size(72, 22)
        Button10.TabIndex = 50
        Button10.Text = "Auto save"
        Button10.UseVisualStyleBackColor = True
        ' 
        ' Label19
        ' 
        Label19.AutoSize = True
        Label19.ForeColor = Color.Red
        Label19.Location = New Point(220, 17)
        Label19.Name = "Label19"
        Label19.Size = New Size(113, 15)
        Label19.TabIndex = 49
        Label19.Text = "Du måste ladda om."
        ' 
        ' Label18
        ' 
        Label18.AutoSize = True
        Label18.Location = New Point(207, 190)
        Label18.Name = "Label18"
        Label18.Size = New Size(71, 15)
        Label18.TabIndex = 48
        Label18.Text = "Datum / Tid"
        ' 
        ' DateTimePicker1
        ' 
        DateTimePicker1.Format = DateTimePickerFormat.Short
        DateTimePicker1.Location = New Point(281, 184)
        DateTimePicker1.Name = "DateTimePicker1"
        DateTimePicker1.Size = New Size(108, 23)
        DateTimePicker1.TabIndex = 47
        ' 
        ' Button6
        ' 
        Button6.Location = New Point(335, 12)
        Button6.Name = "Button6"
        Button6.Size = New Size(54, 22)
        Button6.TabIndex = 46
        Button6.Text = "Reload"
        Button6.UseVisualStyleBackColor = True
        ' 
        ' Label10
        ' 
        Label10.AutoSize = True
        Label10.Location = New Point(160, 192)
        Label10.Name = "Label10"
        Label10.Size = New Size(34, 15)
        Label10.TabIndex = 45
        Label10.Text = "Time"
        ' 
        ' Button5
        ' 
        Button5.Location = New Point(94, 189)
        Button5.Name = "Button5"
        Button5.Size = New Size(60, 22)
        Button5.TabIndex = 44
        Button5.Text = "Stop"
        Button5.UseVisualStyleBackColor = True
        ' 
        ' Button4
        ' 
        Button4.Location = New Point(32, 189)
        Button4.Name = "Button4"
        Button4.Size = New Size(60, 22)
        Button4.TabIndex = 43
        Button4.Text = "Start"
        Button4.UseVisualStyleBackColor = True
        ' 
        ' Button3
        ' 
        Button3.Location = New Point(204, 210)
        Button3.Name = "Button3"
        Button3.Size = New Size(60, 22)
        Button3.TabIndex = 42
        Button3.Text = "Search"
        Button3.UseVisualStyleBackColor = True
        ' 
        ' Label27
        ' 
        Label27.AutoSize = True
        Label27.Location = New Point(125, 108)
        Label27.Name = "Label27"
        Label27.Size = New Size(35, 15)
        Label27.TabIndex = 41
        Label27.Text = "Antal"
        ' 
        ' Label26
        ' 
        Label26.AutoSize = True
        Label26.Location = New Point(105, 108)
        Label26.Name = "Label26"
        Label26.Size = New Size(21, 15)
        Label26.TabIndex = 40
        Label26.Text = "Av"
        ' 
        ' Label25
        ' 
        Label25.AutoSize = True
        Label25.Location = New Point(79, 108)
        Label25.Name = "Label25"
        Label25.Size = New Size(20, 15)
        Label25.TabIndex = 39
        Label25.Text = "Nr"
        ' 
        ' Label24
        ' 
        Label24.AutoSize = True
        Label24.Location = New Point(32, 108)
        Label24.Name = "Label24"
        Label24.Size = New Size(41, 15)
        Label24.TabIndex = 38
        Label24.Text = "Frågor"
        ' 
        ' Label23
        ' 
        Label23.AutoSize = True
        Label23.Location = New Point(225, 108)
        Label23.Name = "Label23"
        Label23.Size = New Size(41, 15)
        Label23.TabIndex = 37
        Label23.Text = "Timer:"
        ' 
        ' Label22
        ' 
        Label22.AutoSize = True
        Label22.Location = New Point(266, 108)
        Label22.Name = "Label22"
        Label22.Size = New Size(24, 15)
        Label22.TabIndex = 36
        Label22.Text = "Tid"
        ' 
        ' Label9
        ' 
        Label9.AutoSize = True
        Label9.Location = New Point(274, 78)
        Label9.Name = "Label9"
        Label9.Size = New Size(70, 15)
        Label9.TabIndex = 33
        Label9.Text = "Antal frågor"
        ' 
        ' Label8
        ' 
        Label8.AutoSize = True
        Label8.Location = New Point(148, 78)
        Label8.Name = "Label8"
        Label8.Size = New Size(66, 15)
        Label8.TabIndex = 32
        Label8.Text = "Tal från 0 - "
        ' 
        ' Label7
        ' 
        Label7.AutoSize = True
        Label7.Location = New Point(30, 78)
        Label7.Name = "Label7"
        Label7.Size = New Size(58, 15)
        Label7.TabIndex = 31
        Label7.Text = "Räknesätt"
        ' 
        ' Label21
        ' 
        Label21.AutoSize = True
        Label21.Location = New Point(45, 48)
        Label21.Name = "Label21"
        Label21.Size = New Size(330, 15)
        Label21.TabIndex = 30
        Label21.Text = "Addition ( + ) Subtraktion ( - ) Multiplikation ( * ) Division ( / )"
        ' 
        ' TextBox4
        ' 
        TextBox4.Location = New Point(82, 13)
        TextBox4.Name = "TextBox4"
        TextBox4.Size = New Size(66, 23)
        TextBox4.TabIndex = 11
        ' 
        ' TextBox3
        ' 
        TextBox3.Location = New Point(350, 75)
        TextBox3.Name = "TextBox3"
        TextBox3.Size = New Size(41, 23)
        TextBox3.TabIndex = 10
        ' 
        ' TextBox2
        ' 
        TextBox2.Location = New Point(94, 75)
        TextBox2.Name = "TextBox2"
        TextBox2.Size = New Size(41, 23)
        TextBox2.TabIndex = 9
        ' 
        ' TextBox1
        ' 
        TextBox1.Location = New Point(217, 75)
        TextBox1.Name = "TextBox1"
        TextBox1.Size = New Size(41, 23)
        TextBox1.TabIndex = 8
        ' 
        ' Button2
        ' 
        Button2.Location = New Point(138, 210)
        Button2.Name = "Button2"
        Button2.Size = New Size(60, 22)
        Button2.TabIndex = 7
        Button2.Text = "Random"
        Button2.UseVisualStyleBackColor = True
        ' 
        ' Button1
        ' 
        Button1.Location = New Point(154, 13)
        Button1.Name = "Button1"
        Button1.Size = New Size(48, 22)
        Button1.TabIndex = 6
        Button1.Text = "Start"
        Button1.UseVisualStyleBackColor = True
        ' 
        ' Label6
        ' 
        Label6.AutoSize = True
        Label6.Location = New Point(29, 17)
        Label6.Name = "Label6"
        Label6.Size = New Size(31, 15)
        Label6.TabIndex = 5
        Label6.Text = "Start"
        ' 
        ' Label5
        ' 
        Label5.AutoSize = True
        Label5.Location = New Point(88, 214)
        Label5.Name = "Label5"
        Label5.Size = New Size(48, 15)
        Label5.TabIndex = 4
        Label5.Text = "Summa"
        ' 
        ' Label4
        ' 
        Label4.AutoSize = True
        Label4.Location = New Point(61, 16)
        Label4.Name = "Label4"
        Label4.Size = New Size(15, 15)
        Label4.TabIndex = 3
        Label4.Text = "="
        ' 
        ' Label3
        ' 
        Label3.AutoSize = True
        Label3.Location = New Point(63, 214)
        Label3.Name = "Label3"
        Label3.Size = New Size(19, 15)
        Label3.TabIndex = 2
        Label3.Text = "10"
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.Location = New Point(45, 214)
        Label2.Name = "Label2"
        Label2.Size = New Size(12, 15)
        Label2.TabIndex = 1
        Label2.Text = "*"
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Location = New Point(14, 214)
        Label1.Name = "Label1"
        Label1.Size = New Size(19, 15)
        Label1.TabIndex = 0
        Label1.Text = "10"
        ' 
        ' Panel4
        ' 
        Panel4.BackColor = SystemColors.ButtonHighlight
        Panel4.BorderStyle = BorderStyle.FixedSingle
        Panel4.Controls.Add(Label20)
        Panel4.Controls.Add(ToolStrip3)
        Panel4.Controls.Add(Label17)
        Panel4.Controls.Add(Label16)
        Panel4.Controls.Add(Button9)
        Panel4.Controls.Add(Button8)
        Panel4.Controls.Add(TextBox11)
        Panel4.Controls.Add(TextBox10)
        Panel4.Controls.Add(TextBox9)
        Panel4.Controls.Add(Label15)
        Panel4.Controls.Add(TextBox8)
        Panel4.Controls.Add(Label14)
        Panel4.Controls.Add(Label11)
        Panel4.Controls.Add(Label12)
        Panel4.Controls.Add(Label13)
        Panel4.Controls.Add(TextBox5)
        Panel4.Controls.Add(TextBox6)
        Panel4.Controls.Add(TextBox7)
        Panel4.Controls.Add(Button7)
        Panel4.Controls.Add(ToolStrip2)
        Panel4.Location = New Point(1068, 12)
        Panel4.Name = "Panel4"
        Panel4.Size = New Size(434, 245)
        Panel4.TabIndex = 3
        ' 
        ' Label20
        ' 
        Label20.AutoSize = True
        Label20.Location = New Point(51, 108)
        Label20.Name = "Label20"
        Label20.Size = New Size(330, 15)
        Label20.TabIndex = 61
        Label20.Text = "Addition ( + ) Subtraktion ( - ) Multiplikation ( * ) Division ( / )"
        ' 
        ' ToolStrip3
        ' 
        ToolStrip3.Dock = DockStyle.Bottom
        ToolStrip3.Items.AddRange(New ToolStripItem() {ToolStripLabel6})
        ToolStrip3.Location = New Point(0, 218)
        ToolStrip3.Name = "ToolStrip3"
        ToolStrip3.Size = New Size(432, 25)
        ToolStrip3.TabIndex = 60
        ToolStrip3.Text = "ToolStrip3"
        ' 
        ' ToolStripLabel6
        ' 
        ToolStripLabel6.Name = "ToolStripLabel6"
        ToolStripLabel6.Size = New Size(37, 22)
        ToolStripLabel6.Text = "Setup"
        ' 
        ' Label17
        ' 
        Label17.AutoSize = True
        Label17.Location = New Point(38, 173)
        Label17.Name = "Label17"
        Label17.Size = New Size(127, 15)
        Label17.TabIndex = 59
        Label17.Text = "Skapa fil / Namn på fil."
        ' 
        ' Label16
        ' 
        Label16.AutoSize = True
        Label16.Location = New Point(38, 129)
        Label16.Name = "Label16"
        Label16.Size = New Size(103, 15)
        Label16.TabIndex = 58
        Label16.Text = "Välj map att spar i."
        ' 
        ' Button9
        ' 
        Button9.Location = New Point(269, 192)
        Button9.Name = "Button9"
        Button9.Size = New Size(60, 22)
        Button9.TabIndex = 57
        Button9.Text = "Skapa"
        Button9.UseVisualStyleBackColor = True
        ' 
        ' Button8
        ' 
        Button8.Location = New Point(335, 147)
        Button8.Name = "Button8"
        Button8.Size = New Size(60, 22)
        Button8.TabIndex = 56
        Button8.Text = "Välj"
        Button8.UseVisualStyleBackColor = True
        ' 
        ' TextBox11
        ' 
        TextBox11.Location = New Point(38, 192)
        TextBox11.Name = "TextBox11"
        TextBox11.Size = New Size(225, 23)
        TextBox11.TabIndex = 55
        ' 
        ' TextBox10
        ' 
        TextBox10.Location = New Point(38, 147)
        TextBox10.Name = "TextBox10"
        TextBox10.Size = New Size(291, 23)
        TextBox10.TabIndex = 54
        ' 
        ' TextBox9
        ' 
        TextBox9.Location = New Point(352, 35)
        TextBox9.Name = "TextBox9"
        TextBox9.Size = New Size(43, 23)
        TextBox9.TabIndex = 53
        ' 
        ' Label15
        ' 
        Label15.AutoSize = True
        Label15.Location = New Point(311, 38)
        Label15.Name = "Label15"
        Label15.Size = New Size(35, 15)
        Label15.TabIndex = 52
        Label15.Text = "Ålder"
        ' 
        ' TextBox8
        ' 
        TextBox8.Location = New Point(87, 35)
        TextBox8.Name = "TextBox8"
        TextBox8.Size = New Size(218, 23)
        TextBox8.TabIndex = 51
        ' 
        ' Label14
        ' 
        Label14.AutoSize = True
        Label14.Location = New Point(37, 38)
        Label14.Name = "Label14"
        Label14.Size = New Size(40, 15)
        Label14.TabIndex = 50
        Label14.Text = "Namn"
        ' 
        ' Label11
        ' 
        Label11.AutoSize = True
        Label11.Location = New Point(278, 75)
        Label11.Name = "Label11"
        Label11.Size = New Size(70, 15)
        Label11.TabIndex = 49
        Label11.Text = "Antal frågor"
        ' 
        ' Label12
        ' 
        Label12.AutoSize = True
        Label12.Location = New Point(157, 75)
        Label12.Name = "Label12"
        Label12.Size = New Size(69, 15)
        Label12.TabIndex = 48
        Label12.Text = "Tal från  0 - "
        ' 
        ' Label13
        ' 
        Label13.AutoSize = True
        Label13.Location = New Point(38, 75)
        Label13.Name = "Label13"
        Label13.Size = New Size(58, 15)
        Label13.TabIndex = 47
        Label13.Text = "Räknesätt"
        ' 
        ' TextBox5
        ' 
        TextBox5.Location = New Point(354, 72)
        TextBox5.Name = "TextBox5"
        TextBox5.Size = New Size(41, 23)
        TextBox5.TabIndex = 46
        TextBox5.Text = "5"
        ' 
        ' TextBox6
        ' 
        TextBox6.Location = New Point(102, 72)
        TextBox6.Name = "TextBox6"
        TextBox6.Size = New Size(41, 23)
        TextBox6.TabIndex = 45
        TextBox6.Text = "+-*/"
        ' 
        ' TextBox7
        ' 
        TextBox7.Location = New Point(227, 72)
        TextBox7.Name = "TextBox7"
        TextBox7.Size = New Size(41, 23)
        TextBox7.TabIndex = 44
        TextBox7.Text = "99"
        ' 
        ' Button7
        ' 
        Button7.Location = New Point(335, 192)
        Button7.Name = "Button7"
        Button7.Size = New Size(60, 22)
        Button7.TabIndex = 43
        Button7.Text = "Spara"
        Button7.UseVisualStyleBackColor = True
        ' 
        ' ToolStrip2
        ' 
        ToolStrip2.Items.AddRange(New ToolStripItem() {ToolStripLabel4, ToolStripButton11})
        ToolStrip2.Location = New Point(0, 0)
        ToolStrip2.Name = "ToolStrip2"
        ToolStrip2.Size = New Size(432, 25)
        ToolStrip2.TabIndex = 0
        ToolStrip2.Text = "ToolStrip2"
        ' 
        ' ToolStripLabel4
        ' 
        ToolStripLabel4.Name = "ToolStripLabel4"
        ToolStripLabel4.Size = New Size(233, 22)
        ToolStripLabel4.Text = "Setup ( Alla fälten måste innehålla  något. )"
        ' 
        ' ToolStripButton11
        ' 
        ToolStripButton11.Alignment = ToolStripItemAlignment.Right
        ToolStripButton11.DisplayStyle = ToolStripItemDisplayStyle.Text
        ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), Image)
        ToolStripButton11.ImageTransparentColor = Color.Magenta
        ToolStripButton11.Name = "ToolStripButton11"
        ToolStripButton11.Size = New Size(23, 22)
        ToolStripButton11.Text = "X"
        ' 
        ' RichTextBox2
        ' 
        RichTextBox2.Font = New Font("Calibri", 11.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        RichTextBox2.Location = New Point(1508, 13)
        RichTextBox2.Name = "RichTextBox2"
        RichTextBox2.Size = New Size(217, 108)
        RichTextBox2.TabIndex = 12
        RichTextBox2.Text = ""
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(2053, 911)
        Controls.Add(Panel1)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        Name = "Form1"
        Text = "Count"
        Panel1.ResumeLayout(False)
        Panel10.ResumeLayout(False)
        Panel10.PerformLayout()
        ToolStrip9.ResumeLayout(False)
        ToolStrip9.PerformLayout()
        CType(WebView24, ComponentModel.ISupportInitialize).EndInit()
        ToolStrip8.ResumeLayout(False)
        ToolStrip8.PerformLayout()
        Panel9.ResumeLayout(False)
        Panel9.PerformLayout()
        CType(WebView23, ComponentModel.ISupportInitialize).EndInit()
        ToolStrip7.ResumeLayout(False)
        ToolStrip7.PerformLayout()
        Panel8.ResumeLayout(False)
        Panel8.PerformLayout()
        Panel7.ResumeLayout(False)
        Panel7.PerformLayout()
        CType(WebView21, ComponentModel.ISupportInitialize).EndInit()
        ToolStrip6.ResumeLayout(False)
        ToolStrip6.PerformLayout()
        Panel6.ResumeLayout(False)
        Panel6.PerformLayout()
        Panel11.ResumeLayout(False)
        CType(WebView25, ComponentModel.ISupportInitialize).EndInit()
        ToolStrip5.ResumeLayout(False)
        ToolStrip5.PerformLayout()
        Panel5.ResumeLayout(False)
        Panel5.PerformLayout()
        ToolStrip4.ResumeLayout(False)
        ToolStrip4.PerformLayout()
        CType(WebView22, ComponentModel.ISupportInitialize).EndInit()
        Panel3.ResumeLayout(False)
        Panel3.PerformLayout()
        ToolStrip1.ResumeLayout(False)
        ToolStrip1.PerformLayout()
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        Panel4.ResumeLayout(False)
        Panel4.PerformLayout()
        ToolStrip3.ResumeLayout(False)
        ToolStrip3.PerformLayout()
        ToolStrip2.ResumeLayout(False)
        ToolStrip2.PerformLayout()
        ResumeLayout(False)
    End Sub
End Class
