<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LArrival_TZ1 = New System.Windows.Forms.Label()
        Me.cbArrival_TZ1 = New System.Windows.Forms.ComboBox()
        Me.pTime1 = New System.Windows.Forms.DateTimePicker()
        Me.pDate1 = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LArrival_TZ2 = New System.Windows.Forms.Label()
        Me.cbArrival_TZ2 = New System.Windows.Forms.ComboBox()
        Me.txtSPEED1 = New ETA_Calculator.NumTextBox()
        Me.txtDISTANCE1 = New ETA_Calculator.NumTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbVoyage1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CalculatedETA = New System.Windows.Forms.Label()
        Me.SteamTime1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.CalculatedSPEED = New System.Windows.Forms.Label()
        Me.SteamTime2 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LSpeed_TZ2 = New System.Windows.Forms.Label()
        Me.txtDISTANCE2 = New ETA_Calculator.NumTextBox()
        Me.cbSpeed_TZ2 = New System.Windows.Forms.ComboBox()
        Me.pTime3 = New System.Windows.Forms.DateTimePicker()
        Me.pDate3 = New System.Windows.Forms.DateTimePicker()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cbVoyage2 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LSpeed_TZ1 = New System.Windows.Forms.Label()
        Me.cbSpeed_TZ1 = New System.Windows.Forms.ComboBox()
        Me.pTime2 = New System.Windows.Forms.DateTimePicker()
        Me.pDate2 = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DGV1 = New System.Windows.Forms.DataGridView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.LArrival_TZ1)
        Me.GroupBox1.Controls.Add(Me.cbArrival_TZ1)
        Me.GroupBox1.Controls.Add(Me.pTime1)
        Me.GroupBox1.Controls.Add(Me.pDate1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(523, 48)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "DEPARTURE TIME"
        '
        'LArrival_TZ1
        '
        Me.LArrival_TZ1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LArrival_TZ1.Location = New System.Drawing.Point(369, 12)
        Me.LArrival_TZ1.Name = "LArrival_TZ1"
        Me.LArrival_TZ1.Size = New System.Drawing.Size(148, 30)
        Me.LArrival_TZ1.TabIndex = 3
        Me.LArrival_TZ1.Text = "- - -"
        Me.LArrival_TZ1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbArrival_TZ1
        '
        Me.cbArrival_TZ1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbArrival_TZ1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbArrival_TZ1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbArrival_TZ1.FormattingEnabled = True
        Me.cbArrival_TZ1.Location = New System.Drawing.Point(276, 18)
        Me.cbArrival_TZ1.Name = "cbArrival_TZ1"
        Me.cbArrival_TZ1.Size = New System.Drawing.Size(87, 21)
        Me.cbArrival_TZ1.TabIndex = 2
        '
        'pTime1
        '
        Me.pTime1.CustomFormat = "HH:mm"
        Me.pTime1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pTime1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.pTime1.Location = New System.Drawing.Point(128, 19)
        Me.pTime1.MinDate = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.pTime1.Name = "pTime1"
        Me.pTime1.ShowUpDown = True
        Me.pTime1.Size = New System.Drawing.Size(58, 20)
        Me.pTime1.TabIndex = 1
        '
        'pDate1
        '
        Me.pDate1.CustomFormat = "dd-MM-yyyy"
        Me.pDate1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.pDate1.Location = New System.Drawing.Point(6, 19)
        Me.pDate1.Name = "pDate1"
        Me.pDate1.Size = New System.Drawing.Size(116, 20)
        Me.pDate1.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(215, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Dep TZ:"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.LArrival_TZ2)
        Me.GroupBox2.Controls.Add(Me.cbArrival_TZ2)
        Me.GroupBox2.Controls.Add(Me.txtSPEED1)
        Me.GroupBox2.Controls.Add(Me.txtDISTANCE1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cbVoyage1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(2, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(523, 100)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "VOYAGE DATA"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(7, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Select voyage:"
        '
        'LArrival_TZ2
        '
        Me.LArrival_TZ2.AutoEllipsis = True
        Me.LArrival_TZ2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LArrival_TZ2.Location = New System.Drawing.Point(372, 11)
        Me.LArrival_TZ2.Name = "LArrival_TZ2"
        Me.LArrival_TZ2.Size = New System.Drawing.Size(145, 30)
        Me.LArrival_TZ2.TabIndex = 3
        Me.LArrival_TZ2.Text = "- - -"
        Me.LArrival_TZ2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbArrival_TZ2
        '
        Me.cbArrival_TZ2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbArrival_TZ2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbArrival_TZ2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbArrival_TZ2.FormattingEnabled = True
        Me.cbArrival_TZ2.Location = New System.Drawing.Point(276, 16)
        Me.cbArrival_TZ2.Name = "cbArrival_TZ2"
        Me.cbArrival_TZ2.Size = New System.Drawing.Size(87, 21)
        Me.cbArrival_TZ2.TabIndex = 2
        '
        'txtSPEED1
        '
        Me.txtSPEED1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSPEED1.Location = New System.Drawing.Point(275, 71)
        Me.txtSPEED1.Name = "txtSPEED1"
        Me.txtSPEED1.Size = New System.Drawing.Size(90, 20)
        Me.txtSPEED1.TabIndex = 4
        Me.txtSPEED1.Text = "0"
        Me.txtSPEED1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDISTANCE1
        '
        Me.txtDISTANCE1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDISTANCE1.Location = New System.Drawing.Point(275, 45)
        Me.txtDISTANCE1.Name = "txtDISTANCE1"
        Me.txtDISTANCE1.Size = New System.Drawing.Size(90, 20)
        Me.txtDISTANCE1.TabIndex = 4
        Me.txtDISTANCE1.Text = "0"
        Me.txtDISTANCE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.Location = New System.Drawing.Point(220, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Arr TZ:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(208, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Distance:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.Location = New System.Drawing.Point(221, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Speed:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(371, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "knot"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.Location = New System.Drawing.Point(371, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "NM"
        '
        'cbVoyage1
        '
        Me.cbVoyage1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVoyage1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbVoyage1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbVoyage1.FormattingEnabled = True
        Me.cbVoyage1.Location = New System.Drawing.Point(6, 69)
        Me.cbVoyage1.Name = "cbVoyage1"
        Me.cbVoyage1.Size = New System.Drawing.Size(180, 21)
        Me.cbVoyage1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.CalculatedETA)
        Me.GroupBox3.Controls.Add(Me.SteamTime1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(2, 150)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(523, 130)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "CALCULATED ETA"
        '
        'CalculatedETA
        '
        Me.CalculatedETA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalculatedETA.Font = New System.Drawing.Font("Consolas", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CalculatedETA.ForeColor = System.Drawing.Color.Blue
        Me.CalculatedETA.Location = New System.Drawing.Point(3, 46)
        Me.CalculatedETA.Name = "CalculatedETA"
        Me.CalculatedETA.Size = New System.Drawing.Size(517, 81)
        Me.CalculatedETA.TabIndex = 0
        Me.CalculatedETA.Text = "- - -"
        Me.CalculatedETA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SteamTime1
        '
        Me.SteamTime1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SteamTime1.ForeColor = System.Drawing.Color.Gray
        Me.SteamTime1.Location = New System.Drawing.Point(3, 16)
        Me.SteamTime1.Name = "SteamTime1"
        Me.SteamTime1.Size = New System.Drawing.Size(517, 30)
        Me.SteamTime1.TabIndex = 1
        Me.SteamTime1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(3, 3)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(10, 5)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(535, 318)
        Me.TabControl1.TabIndex = 3
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 32)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(527, 282)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Arrival Time"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 32)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(527, 282)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Required Speed"
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox6.Controls.Add(Me.CalculatedSPEED)
        Me.GroupBox6.Controls.Add(Me.SteamTime2)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(2, 150)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(523, 130)
        Me.GroupBox6.TabIndex = 3
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "REQUIRED SPEED"
        '
        'CalculatedSPEED
        '
        Me.CalculatedSPEED.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CalculatedSPEED.Font = New System.Drawing.Font("Consolas", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.CalculatedSPEED.ForeColor = System.Drawing.Color.Blue
        Me.CalculatedSPEED.Location = New System.Drawing.Point(3, 46)
        Me.CalculatedSPEED.Name = "CalculatedSPEED"
        Me.CalculatedSPEED.Size = New System.Drawing.Size(517, 81)
        Me.CalculatedSPEED.TabIndex = 0
        Me.CalculatedSPEED.Text = "- - -"
        Me.CalculatedSPEED.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SteamTime2
        '
        Me.SteamTime2.Dock = System.Windows.Forms.DockStyle.Top
        Me.SteamTime2.ForeColor = System.Drawing.Color.Gray
        Me.SteamTime2.Location = New System.Drawing.Point(3, 16)
        Me.SteamTime2.Name = "SteamTime2"
        Me.SteamTime2.Size = New System.Drawing.Size(517, 30)
        Me.SteamTime2.TabIndex = 1
        Me.SteamTime2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.GroupBox5.Controls.Add(Me.LSpeed_TZ2)
        Me.GroupBox5.Controls.Add(Me.txtDISTANCE2)
        Me.GroupBox5.Controls.Add(Me.cbSpeed_TZ2)
        Me.GroupBox5.Controls.Add(Me.pTime3)
        Me.GroupBox5.Controls.Add(Me.pDate3)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.cbVoyage2)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(2, 50)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(523, 100)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "VOYAGE DATA"
        '
        'LSpeed_TZ2
        '
        Me.LSpeed_TZ2.AutoEllipsis = True
        Me.LSpeed_TZ2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LSpeed_TZ2.Location = New System.Drawing.Point(372, 11)
        Me.LSpeed_TZ2.Name = "LSpeed_TZ2"
        Me.LSpeed_TZ2.Size = New System.Drawing.Size(146, 30)
        Me.LSpeed_TZ2.TabIndex = 3
        Me.LSpeed_TZ2.Text = "- - -"
        Me.LSpeed_TZ2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDISTANCE2
        '
        Me.txtDISTANCE2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDISTANCE2.Location = New System.Drawing.Point(276, 45)
        Me.txtDISTANCE2.Name = "txtDISTANCE2"
        Me.txtDISTANCE2.Size = New System.Drawing.Size(87, 20)
        Me.txtDISTANCE2.TabIndex = 4
        Me.txtDISTANCE2.Text = "0"
        Me.txtDISTANCE2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cbSpeed_TZ2
        '
        Me.cbSpeed_TZ2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSpeed_TZ2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbSpeed_TZ2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbSpeed_TZ2.FormattingEnabled = True
        Me.cbSpeed_TZ2.Location = New System.Drawing.Point(276, 16)
        Me.cbSpeed_TZ2.Name = "cbSpeed_TZ2"
        Me.cbSpeed_TZ2.Size = New System.Drawing.Size(87, 21)
        Me.cbSpeed_TZ2.TabIndex = 2
        '
        'pTime3
        '
        Me.pTime3.CustomFormat = "HH:mm"
        Me.pTime3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pTime3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.pTime3.Location = New System.Drawing.Point(128, 19)
        Me.pTime3.MinDate = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.pTime3.Name = "pTime3"
        Me.pTime3.ShowUpDown = True
        Me.pTime3.Size = New System.Drawing.Size(58, 20)
        Me.pTime3.TabIndex = 1
        '
        'pDate3
        '
        Me.pDate3.CustomFormat = "dd-MM-yyyy"
        Me.pDate3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pDate3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.pDate3.Location = New System.Drawing.Point(6, 19)
        Me.pDate3.Name = "pDate3"
        Me.pDate3.Size = New System.Drawing.Size(116, 20)
        Me.pDate3.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(208, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Distance:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.Location = New System.Drawing.Point(220, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Arr TZ:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.Location = New System.Drawing.Point(369, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "NM"
        '
        'cbVoyage2
        '
        Me.cbVoyage2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbVoyage2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbVoyage2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbVoyage2.FormattingEnabled = True
        Me.cbVoyage2.Location = New System.Drawing.Point(6, 69)
        Me.cbVoyage2.Name = "cbVoyage2"
        Me.cbVoyage2.Size = New System.Drawing.Size(180, 21)
        Me.cbVoyage2.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(7, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(93, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Select voyage:"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.LSpeed_TZ1)
        Me.GroupBox4.Controls.Add(Me.cbSpeed_TZ1)
        Me.GroupBox4.Controls.Add(Me.pTime2)
        Me.GroupBox4.Controls.Add(Me.pDate2)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(2, 2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(523, 48)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "DEPARTURE TIME"
        '
        'LSpeed_TZ1
        '
        Me.LSpeed_TZ1.AutoEllipsis = True
        Me.LSpeed_TZ1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.LSpeed_TZ1.Location = New System.Drawing.Point(369, 12)
        Me.LSpeed_TZ1.Name = "LSpeed_TZ1"
        Me.LSpeed_TZ1.Size = New System.Drawing.Size(148, 30)
        Me.LSpeed_TZ1.TabIndex = 3
        Me.LSpeed_TZ1.Text = "- - -"
        Me.LSpeed_TZ1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbSpeed_TZ1
        '
        Me.cbSpeed_TZ1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSpeed_TZ1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbSpeed_TZ1.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbSpeed_TZ1.FormattingEnabled = True
        Me.cbSpeed_TZ1.Location = New System.Drawing.Point(276, 18)
        Me.cbSpeed_TZ1.Name = "cbSpeed_TZ1"
        Me.cbSpeed_TZ1.Size = New System.Drawing.Size(87, 21)
        Me.cbSpeed_TZ1.TabIndex = 2
        '
        'pTime2
        '
        Me.pTime2.CustomFormat = "HH:mm"
        Me.pTime2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pTime2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.pTime2.Location = New System.Drawing.Point(128, 19)
        Me.pTime2.MinDate = New Date(2017, 1, 1, 0, 0, 0, 0)
        Me.pTime2.Name = "pTime2"
        Me.pTime2.ShowUpDown = True
        Me.pTime2.Size = New System.Drawing.Size(58, 20)
        Me.pTime2.TabIndex = 1
        '
        'pDate2
        '
        Me.pDate2.CustomFormat = "dd-MM-yyyy"
        Me.pDate2.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.pDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.pDate2.Location = New System.Drawing.Point(6, 19)
        Me.pDate2.Name = "pDate2"
        Me.pDate2.Size = New System.Drawing.Size(116, 20)
        Me.pDate2.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.Location = New System.Drawing.Point(215, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Dep TZ:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.DGV1)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 32)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage3.Size = New System.Drawing.Size(527, 282)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "VOYAGES"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'DGV1
        '
        Me.DGV1.AllowUserToAddRows = False
        Me.DGV1.AllowUserToResizeRows = False
        Me.DGV1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGV1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DGV1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.DGV1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV1.Location = New System.Drawing.Point(2, 2)
        Me.DGV1.MultiSelect = False
        Me.DGV1.Name = "DGV1"
        Me.DGV1.RowHeadersVisible = False
        Me.DGV1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DGV1.Size = New System.Drawing.Size(523, 244)
        Me.DGV1.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(2, 246)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(523, 34)
        Me.Panel1.TabIndex = 3
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button4.Location = New System.Drawing.Point(130, 6)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(121, 23)
        Me.Button4.TabIndex = 1
        Me.Button4.Text = "Delete Selected"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button3.Location = New System.Drawing.Point(3, 6)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(121, 23)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Add Voyage"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Blue
        Me.Button2.Location = New System.Drawing.Point(397, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(123, 23)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "SAVE TABLE"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(499, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(34, 32)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "ABOUT")
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(538, 321)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TabControl1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Padding = New System.Windows.Forms.Padding(3, 3, 0, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ETA Calculator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.DGV1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pTime1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents pDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cbArrival_TZ1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cbVoyage1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CalculatedETA As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cbSpeed_TZ2 As System.Windows.Forms.ComboBox
    Friend WithEvents pTime3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents pDate3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cbSpeed_TZ1 As System.Windows.Forms.ComboBox
    Friend WithEvents pTime2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents pDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents CalculatedSPEED As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cbVoyage2 As System.Windows.Forms.ComboBox
    Friend WithEvents SteamTime1 As System.Windows.Forms.Label
    Friend WithEvents SteamTime2 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents DGV1 As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents txtDISTANCE1 As NumTextBox
    Friend WithEvents txtSPEED1 As NumTextBox
    Friend WithEvents txtDISTANCE2 As NumTextBox
    Friend WithEvents cbArrival_TZ2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LArrival_TZ1 As System.Windows.Forms.Label
    Friend WithEvents LArrival_TZ2 As System.Windows.Forms.Label
    Friend WithEvents LSpeed_TZ2 As System.Windows.Forms.Label
    Friend WithEvents LSpeed_TZ1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
