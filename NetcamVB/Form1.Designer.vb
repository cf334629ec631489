Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents PanelNetwork As System.Windows.Forms.Panel
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents PanelCamera As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents PanelImage As System.Windows.Forms.Panel
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents PanelSIP As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents PanelFTP As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents PanelSMTP As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents PanelPTZ As System.Windows.Forms.Panel
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents AxCSIPCtrl1 As AxNetCam.AxCSIPCtrl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.PanelNetwork = New System.Windows.Forms.Panel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.PanelCamera = New System.Windows.Forms.Panel()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.PanelImage = New System.Windows.Forms.Panel()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.PanelSIP = New System.Windows.Forms.Panel()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PanelFTP = New System.Windows.Forms.Panel()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.PanelSMTP = New System.Windows.Forms.Panel()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PanelPTZ = New System.Windows.Forms.Panel()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.AxCSIPCtrl1 = New AxNetCam.AxCSIPCtrl()
        Me.PanelNetwork.SuspendLayout()
        Me.PanelCamera.SuspendLayout()
        Me.PanelImage.SuspendLayout()
        Me.PanelSIP.SuspendLayout()
        Me.PanelFTP.SuspendLayout()
        Me.PanelSMTP.SuspendLayout()
        Me.PanelPTZ.SuspendLayout()
        CType(Me.AxCSIPCtrl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(288, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Connect"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(40, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(96, 20)
        Me.TextBox1.TabIndex = 2
        Me.TextBox1.Text = ""
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(192, 16)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(88, 20)
        Me.TextBox2.TabIndex = 3
        Me.TextBox2.Text = ""
        '
        'PanelNetwork
        '
        Me.PanelNetwork.Controls.Add(Me.Button11)
        Me.PanelNetwork.Controls.Add(Me.Button10)
        Me.PanelNetwork.Controls.Add(Me.TextBox9)
        Me.PanelNetwork.Controls.Add(Me.TextBox8)
        Me.PanelNetwork.Controls.Add(Me.TextBox7)
        Me.PanelNetwork.Controls.Add(Me.TextBox6)
        Me.PanelNetwork.Controls.Add(Me.TextBox5)
        Me.PanelNetwork.Controls.Add(Me.TextBox4)
        Me.PanelNetwork.Controls.Add(Me.TextBox3)
        Me.PanelNetwork.Controls.Add(Me.Label7)
        Me.PanelNetwork.Controls.Add(Me.Label6)
        Me.PanelNetwork.Controls.Add(Me.Label5)
        Me.PanelNetwork.Controls.Add(Me.Label4)
        Me.PanelNetwork.Controls.Add(Me.Label3)
        Me.PanelNetwork.Controls.Add(Me.Label2)
        Me.PanelNetwork.Controls.Add(Me.Label1)
        Me.PanelNetwork.Controls.Add(Me.RadioButton3)
        Me.PanelNetwork.Controls.Add(Me.RadioButton2)
        Me.PanelNetwork.Controls.Add(Me.RadioButton1)
        Me.PanelNetwork.Location = New System.Drawing.Point(96, 248)
        Me.PanelNetwork.Name = "PanelNetwork"
        Me.PanelNetwork.Size = New System.Drawing.Size(264, 320)
        Me.PanelNetwork.TabIndex = 4
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(176, 288)
        Me.Button11.Name = "Button11"
        Me.Button11.TabIndex = 18
        Me.Button11.Text = "Cancel"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(96, 288)
        Me.Button10.Name = "Button10"
        Me.Button10.TabIndex = 17
        Me.Button10.Text = "Save"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(136, 248)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(112, 20)
        Me.TextBox9.TabIndex = 16
        Me.TextBox9.Text = ""
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(136, 224)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(112, 20)
        Me.TextBox8.TabIndex = 15
        Me.TextBox8.Text = ""
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(136, 160)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(112, 20)
        Me.TextBox7.TabIndex = 14
        Me.TextBox7.Text = ""
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(136, 136)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(112, 20)
        Me.TextBox6.TabIndex = 13
        Me.TextBox6.Text = ""
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(136, 112)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(112, 20)
        Me.TextBox5.TabIndex = 12
        Me.TextBox5.Text = ""
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(136, 88)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(112, 20)
        Me.TextBox4.TabIndex = 11
        Me.TextBox4.Text = ""
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(136, 64)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(112, 20)
        Me.TextBox3.TabIndex = 10
        Me.TextBox3.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(24, 256)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Password :"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(24, 232)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Username :"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(24, 168)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Secondary DNS :"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(24, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Primary DNS :"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Default Gateway :"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Subnet Mask :"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "IP Address :"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(8, 200)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "PPPoE"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(8, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Static IP"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(8, 8)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "DHCP"
        '
        'PanelCamera
        '
        Me.PanelCamera.Controls.Add(Me.ComboBox9)
        Me.PanelCamera.Controls.Add(Me.ComboBox10)
        Me.PanelCamera.Controls.Add(Me.ComboBox11)
        Me.PanelCamera.Controls.Add(Me.ComboBox12)
        Me.PanelCamera.Controls.Add(Me.ComboBox13)
        Me.PanelCamera.Controls.Add(Me.Button13)
        Me.PanelCamera.Controls.Add(Me.Button12)
        Me.PanelCamera.Controls.Add(Me.Label12)
        Me.PanelCamera.Controls.Add(Me.Label11)
        Me.PanelCamera.Controls.Add(Me.Label10)
        Me.PanelCamera.Controls.Add(Me.Label9)
        Me.PanelCamera.Controls.Add(Me.Label8)
        Me.PanelCamera.Location = New System.Drawing.Point(96, 248)
        Me.PanelCamera.Name = "PanelCamera"
        Me.PanelCamera.Size = New System.Drawing.Size(264, 320)
        Me.PanelCamera.TabIndex = 19
        '
        'ComboBox9
        '
        Me.ComboBox9.Location = New System.Drawing.Point(120, 104)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox9.TabIndex = 30
        '
        'ComboBox10
        '
        Me.ComboBox10.Location = New System.Drawing.Point(120, 80)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox10.TabIndex = 29
        '
        'ComboBox11
        '
        Me.ComboBox11.Items.AddRange(New Object() {"64", "128", "256", "384", "512", "768", "1024", "2048"})
        Me.ComboBox11.Location = New System.Drawing.Point(120, 56)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox11.TabIndex = 28
        '
        'ComboBox12
        '
        Me.ComboBox12.Items.AddRange(New Object() {"VBR", "CBR"})
        Me.ComboBox12.Location = New System.Drawing.Point(120, 32)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox12.TabIndex = 27
        '
        'ComboBox13
        '
        Me.ComboBox13.Items.AddRange(New Object() {"QCIF", "CIF"})
        Me.ComboBox13.Location = New System.Drawing.Point(120, 8)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox13.TabIndex = 26
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(96, 288)
        Me.Button13.Name = "Button13"
        Me.Button13.TabIndex = 11
        Me.Button13.Text = "Save"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(176, 288)
        Me.Button12.Name = "Button12"
        Me.Button12.TabIndex = 10
        Me.Button12.Text = "Cancel"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 112)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Quality :"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 88)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Framerate :"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Bitrate :"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Video Mode :"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(8, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Resolution :"
        '
        'PanelImage
        '
        Me.PanelImage.Controls.Add(Me.ComboBox8)
        Me.PanelImage.Controls.Add(Me.ComboBox7)
        Me.PanelImage.Controls.Add(Me.ComboBox6)
        Me.PanelImage.Controls.Add(Me.ComboBox5)
        Me.PanelImage.Controls.Add(Me.ComboBox4)
        Me.PanelImage.Controls.Add(Me.ComboBox3)
        Me.PanelImage.Controls.Add(Me.ComboBox2)
        Me.PanelImage.Controls.Add(Me.ComboBox1)
        Me.PanelImage.Controls.Add(Me.Button15)
        Me.PanelImage.Controls.Add(Me.Button14)
        Me.PanelImage.Controls.Add(Me.Label20)
        Me.PanelImage.Controls.Add(Me.Label19)
        Me.PanelImage.Controls.Add(Me.Label18)
        Me.PanelImage.Controls.Add(Me.Label17)
        Me.PanelImage.Controls.Add(Me.Label16)
        Me.PanelImage.Controls.Add(Me.Label15)
        Me.PanelImage.Controls.Add(Me.Label14)
        Me.PanelImage.Controls.Add(Me.Label13)
        Me.PanelImage.Location = New System.Drawing.Point(96, 248)
        Me.PanelImage.Name = "PanelImage"
        Me.PanelImage.Size = New System.Drawing.Size(264, 320)
        Me.PanelImage.TabIndex = 12
        '
        'ComboBox8
        '
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox8.Items.AddRange(New Object() {"Normal", "180 deg"})
        Me.ComboBox8.Location = New System.Drawing.Point(120, 184)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox8.TabIndex = 25
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Items.AddRange(New Object() {"50 Hz", "60 Hz"})
        Me.ComboBox7.Location = New System.Drawing.Point(120, 160)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox7.TabIndex = 24
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Location = New System.Drawing.Point(120, 136)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox6.TabIndex = 23
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Location = New System.Drawing.Point(120, 112)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox5.TabIndex = 22
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Location = New System.Drawing.Point(120, 88)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox4.TabIndex = 21
        '
        'ComboBox3
        '
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.Location = New System.Drawing.Point(120, 64)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox3.TabIndex = 20
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Items.AddRange(New Object() {"Auto", "2850K", "4300K", "6500K", "7200K"})
        Me.ComboBox2.Location = New System.Drawing.Point(120, 40)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox2.TabIndex = 19
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Items.AddRange(New Object() {"Off", "On"})
        Me.ComboBox1.Location = New System.Drawing.Point(120, 16)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(136, 21)
        Me.ComboBox1.TabIndex = 18
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(96, 288)
        Me.Button15.Name = "Button15"
        Me.Button15.TabIndex = 17
        Me.Button15.Text = "Save"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(176, 288)
        Me.Button14.Name = "Button14"
        Me.Button14.TabIndex = 16
        Me.Button14.Text = "Cancel"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 184)
        Me.Label20.Name = "Label20"
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Rotation :"
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 160)
        Me.Label19.Name = "Label19"
        Me.Label19.TabIndex = 6
        Me.Label19.Text = "Power Frequency :"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 136)
        Me.Label18.Name = "Label18"
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Contrast :"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 112)
        Me.Label17.Name = "Label17"
        Me.Label17.TabIndex = 4
        Me.Label17.Text = "Brightness :"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(8, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "Saturation :"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(8, 64)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "HUE :"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(8, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "White Balance :"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(8, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Auto Exposure :"
        '
        'PanelSIP
        '
        Me.PanelSIP.Controls.Add(Me.Button17)
        Me.PanelSIP.Controls.Add(Me.Button16)
        Me.PanelSIP.Controls.Add(Me.TextBox30)
        Me.PanelSIP.Controls.Add(Me.TextBox29)
        Me.PanelSIP.Controls.Add(Me.TextBox28)
        Me.PanelSIP.Controls.Add(Me.TextBox27)
        Me.PanelSIP.Controls.Add(Me.TextBox26)
        Me.PanelSIP.Controls.Add(Me.TextBox25)
        Me.PanelSIP.Controls.Add(Me.TextBox24)
        Me.PanelSIP.Controls.Add(Me.TextBox23)
        Me.PanelSIP.Controls.Add(Me.Label28)
        Me.PanelSIP.Controls.Add(Me.Label27)
        Me.PanelSIP.Controls.Add(Me.Label26)
        Me.PanelSIP.Controls.Add(Me.Label25)
        Me.PanelSIP.Controls.Add(Me.Label24)
        Me.PanelSIP.Controls.Add(Me.Label23)
        Me.PanelSIP.Controls.Add(Me.Label22)
        Me.PanelSIP.Controls.Add(Me.Label21)
        Me.PanelSIP.Location = New System.Drawing.Point(96, 248)
        Me.PanelSIP.Name = "PanelSIP"
        Me.PanelSIP.Size = New System.Drawing.Size(264, 320)
        Me.PanelSIP.TabIndex = 18
        Me.PanelSIP.Visible = False
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(96, 288)
        Me.Button17.Name = "Button17"
        Me.Button17.TabIndex = 17
        Me.Button17.Text = "Save"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(176, 288)
        Me.Button16.Name = "Button16"
        Me.Button16.TabIndex = 16
        Me.Button16.Text = "Cancel"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(120, 184)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(128, 20)
        Me.TextBox30.TabIndex = 15
        Me.TextBox30.Text = ""
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(120, 160)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(128, 20)
        Me.TextBox29.TabIndex = 14
        Me.TextBox29.Text = ""
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(120, 136)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(128, 20)
        Me.TextBox28.TabIndex = 13
        Me.TextBox28.Text = ""
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(120, 112)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(128, 20)
        Me.TextBox27.TabIndex = 12
        Me.TextBox27.Text = ""
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(120, 88)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(128, 20)
        Me.TextBox26.TabIndex = 11
        Me.TextBox26.Text = ""
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(120, 64)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(128, 20)
        Me.TextBox25.TabIndex = 10
        Me.TextBox25.Text = ""
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(120, 40)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(128, 20)
        Me.TextBox24.TabIndex = 9
        Me.TextBox24.Text = ""
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(120, 16)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(128, 20)
        Me.TextBox23.TabIndex = 8
        Me.TextBox23.Text = ""
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(8, 184)
        Me.Label28.Name = "Label28"
        Me.Label28.TabIndex = 7
        Me.Label28.Text = "STUN Port :"
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(8, 160)
        Me.Label27.Name = "Label27"
        Me.Label27.TabIndex = 6
        Me.Label27.Text = "STUN IP :"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(8, 136)
        Me.Label26.Name = "Label26"
        Me.Label26.TabIndex = 5
        Me.Label26.Text = "SIP Local Port :"
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(8, 112)
        Me.Label25.Name = "Label25"
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "SIP Proxy Port :"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(8, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "Password :"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(8, 64)
        Me.Label23.Name = "Label23"
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Username :"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(8, 40)
        Me.Label22.Name = "Label22"
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "SIP Proxy IP :"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(8, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(112, 23)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "SIP Phone Number :"
        '
        'PanelFTP
        '
        Me.PanelFTP.Controls.Add(Me.Button18)
        Me.PanelFTP.Controls.Add(Me.Button7)
        Me.PanelFTP.Controls.Add(Me.TextBox33)
        Me.PanelFTP.Controls.Add(Me.TextBox32)
        Me.PanelFTP.Controls.Add(Me.TextBox31)
        Me.PanelFTP.Controls.Add(Me.Label31)
        Me.PanelFTP.Controls.Add(Me.Label30)
        Me.PanelFTP.Controls.Add(Me.Label29)
        Me.PanelFTP.Location = New System.Drawing.Point(96, 248)
        Me.PanelFTP.Name = "PanelFTP"
        Me.PanelFTP.Size = New System.Drawing.Size(264, 320)
        Me.PanelFTP.TabIndex = 18
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(96, 288)
        Me.Button18.Name = "Button18"
        Me.Button18.TabIndex = 7
        Me.Button18.Text = "Save"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(176, 288)
        Me.Button7.Name = "Button7"
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "Cancel"
        '
        'TextBox33
        '
        Me.TextBox33.Location = New System.Drawing.Point(120, 64)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(128, 20)
        Me.TextBox33.TabIndex = 5
        Me.TextBox33.Text = ""
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(120, 40)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(128, 20)
        Me.TextBox32.TabIndex = 4
        Me.TextBox32.Text = ""
        '
        'TextBox31
        '
        Me.TextBox31.Location = New System.Drawing.Point(120, 16)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.Size = New System.Drawing.Size(128, 20)
        Me.TextBox31.TabIndex = 3
        Me.TextBox31.Text = ""
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(8, 64)
        Me.Label31.Name = "Label31"
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Password :"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(8, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "Username :"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(8, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Server Name :"
        '
        'PanelSMTP
        '
        Me.PanelSMTP.Controls.Add(Me.Button20)
        Me.PanelSMTP.Controls.Add(Me.Button19)
        Me.PanelSMTP.Controls.Add(Me.TextBox42)
        Me.PanelSMTP.Controls.Add(Me.TextBox41)
        Me.PanelSMTP.Controls.Add(Me.TextBox40)
        Me.PanelSMTP.Controls.Add(Me.TextBox39)
        Me.PanelSMTP.Controls.Add(Me.TextBox38)
        Me.PanelSMTP.Controls.Add(Me.TextBox37)
        Me.PanelSMTP.Controls.Add(Me.TextBox36)
        Me.PanelSMTP.Controls.Add(Me.TextBox35)
        Me.PanelSMTP.Controls.Add(Me.TextBox34)
        Me.PanelSMTP.Controls.Add(Me.Label40)
        Me.PanelSMTP.Controls.Add(Me.Label39)
        Me.PanelSMTP.Controls.Add(Me.Label38)
        Me.PanelSMTP.Controls.Add(Me.Label37)
        Me.PanelSMTP.Controls.Add(Me.Label36)
        Me.PanelSMTP.Controls.Add(Me.Label35)
        Me.PanelSMTP.Controls.Add(Me.Label34)
        Me.PanelSMTP.Controls.Add(Me.Label33)
        Me.PanelSMTP.Controls.Add(Me.Label32)
        Me.PanelSMTP.Location = New System.Drawing.Point(96, 248)
        Me.PanelSMTP.Name = "PanelSMTP"
        Me.PanelSMTP.Size = New System.Drawing.Size(264, 320)
        Me.PanelSMTP.TabIndex = 8
        Me.PanelSMTP.Visible = False
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(96, 288)
        Me.Button20.Name = "Button20"
        Me.Button20.TabIndex = 19
        Me.Button20.Text = "Save"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(176, 288)
        Me.Button19.Name = "Button19"
        Me.Button19.TabIndex = 18
        Me.Button19.Text = "Cancel"
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(120, 208)
        Me.TextBox42.Multiline = True
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(128, 64)
        Me.TextBox42.TabIndex = 17
        Me.TextBox42.Text = ""
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(120, 184)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(128, 20)
        Me.TextBox41.TabIndex = 16
        Me.TextBox41.Text = ""
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(120, 160)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(128, 20)
        Me.TextBox40.TabIndex = 15
        Me.TextBox40.Text = ""
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(120, 136)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(128, 20)
        Me.TextBox39.TabIndex = 14
        Me.TextBox39.Text = ""
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(120, 112)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(128, 20)
        Me.TextBox38.TabIndex = 13
        Me.TextBox38.Text = ""
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(120, 88)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(128, 20)
        Me.TextBox37.TabIndex = 12
        Me.TextBox37.Text = ""
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(120, 64)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(128, 20)
        Me.TextBox36.TabIndex = 11
        Me.TextBox36.Text = ""
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(120, 40)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(128, 20)
        Me.TextBox35.TabIndex = 10
        Me.TextBox35.Text = ""
        '
        'TextBox34
        '
        Me.TextBox34.Location = New System.Drawing.Point(120, 16)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.Size = New System.Drawing.Size(128, 20)
        Me.TextBox34.TabIndex = 9
        Me.TextBox34.Text = ""
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(8, 208)
        Me.Label40.Name = "Label40"
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Mail Message :"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(8, 184)
        Me.Label39.Name = "Label39"
        Me.Label39.TabIndex = 7
        Me.Label39.Text = "Mail Title :"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(8, 160)
        Me.Label38.Name = "Label38"
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Send To :"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(8, 136)
        Me.Label37.Name = "Label37"
        Me.Label37.TabIndex = 5
        Me.Label37.Text = "Send To :"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(8, 112)
        Me.Label36.Name = "Label36"
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "Send To :"
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(8, 88)
        Me.Label35.Name = "Label35"
        Me.Label35.TabIndex = 3
        Me.Label35.Text = "Send Form :"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(8, 64)
        Me.Label34.Name = "Label34"
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "Password :"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(8, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.TabIndex = 1
        Me.Label33.Text = "Login Name :"
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(8, 16)
        Me.Label32.Name = "Label32"
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Server Name :"
        '
        'PanelPTZ
        '
        Me.PanelPTZ.Controls.Add(Me.Button40)
        Me.PanelPTZ.Controls.Add(Me.Button39)
        Me.PanelPTZ.Controls.Add(Me.Label43)
        Me.PanelPTZ.Controls.Add(Me.Button38)
        Me.PanelPTZ.Controls.Add(Me.Button37)
        Me.PanelPTZ.Controls.Add(Me.Button36)
        Me.PanelPTZ.Controls.Add(Me.Button35)
        Me.PanelPTZ.Controls.Add(Me.Button34)
        Me.PanelPTZ.Controls.Add(Me.Button33)
        Me.PanelPTZ.Controls.Add(Me.Label42)
        Me.PanelPTZ.Controls.Add(Me.Label41)
        Me.PanelPTZ.Controls.Add(Me.Button32)
        Me.PanelPTZ.Controls.Add(Me.Button31)
        Me.PanelPTZ.Controls.Add(Me.Button30)
        Me.PanelPTZ.Controls.Add(Me.Button29)
        Me.PanelPTZ.Controls.Add(Me.Button28)
        Me.PanelPTZ.Controls.Add(Me.Button27)
        Me.PanelPTZ.Controls.Add(Me.Button26)
        Me.PanelPTZ.Controls.Add(Me.Button25)
        Me.PanelPTZ.Controls.Add(Me.Button24)
        Me.PanelPTZ.Controls.Add(Me.Button23)
        Me.PanelPTZ.Controls.Add(Me.Button22)
        Me.PanelPTZ.Controls.Add(Me.Button21)
        Me.PanelPTZ.Location = New System.Drawing.Point(96, 248)
        Me.PanelPTZ.Name = "PanelPTZ"
        Me.PanelPTZ.Size = New System.Drawing.Size(264, 320)
        Me.PanelPTZ.TabIndex = 20
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(120, 256)
        Me.Button40.Name = "Button40"
        Me.Button40.TabIndex = 22
        Me.Button40.Text = "Stop"
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(40, 256)
        Me.Button39.Name = "Button39"
        Me.Button39.TabIndex = 21
        Me.Button39.Text = "Start"
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(8, 224)
        Me.Label43.Name = "Label43"
        Me.Label43.TabIndex = 20
        Me.Label43.Text = "Pan"
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(200, 184)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(40, 23)
        Me.Button38.TabIndex = 19
        Me.Button38.Text = "Stop"
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(168, 184)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(24, 23)
        Me.Button37.TabIndex = 18
        Me.Button37.Text = "E"
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(136, 184)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(24, 23)
        Me.Button36.TabIndex = 17
        Me.Button36.Text = "D"
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(104, 184)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(24, 23)
        Me.Button35.TabIndex = 16
        Me.Button35.Text = "C"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(72, 184)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(24, 23)
        Me.Button34.TabIndex = 15
        Me.Button34.Text = "B"
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(40, 184)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(24, 23)
        Me.Button33.TabIndex = 14
        Me.Button33.Text = "A"
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(8, 152)
        Me.Label42.Name = "Label42"
        Me.Label42.TabIndex = 13
        Me.Label42.Text = "Cruise"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(8, 16)
        Me.Label41.Name = "Label41"
        Me.Label41.TabIndex = 12
        Me.Label41.Text = "Navigation"
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(192, 112)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(64, 23)
        Me.Button32.TabIndex = 11
        Me.Button32.Text = "Zoom Out"
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(192, 80)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(64, 23)
        Me.Button31.TabIndex = 10
        Me.Button31.Text = "Zm Reset"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(192, 48)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(64, 23)
        Me.Button30.TabIndex = 9
        Me.Button30.Text = "Zoom In"
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(128, 112)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(56, 23)
        Me.Button29.TabIndex = 8
        Me.Button29.Text = "Down-R"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(72, 112)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(48, 23)
        Me.Button28.TabIndex = 7
        Me.Button28.Text = "Down"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(8, 112)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(56, 23)
        Me.Button27.TabIndex = 6
        Me.Button27.Text = "Down-L"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(128, 80)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(56, 23)
        Me.Button26.TabIndex = 5
        Me.Button26.Text = "Right"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(72, 80)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(48, 23)
        Me.Button25.TabIndex = 4
        Me.Button25.Text = "Home"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(8, 80)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(56, 23)
        Me.Button24.TabIndex = 3
        Me.Button24.Text = "Left"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(128, 48)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(56, 23)
        Me.Button23.TabIndex = 2
        Me.Button23.Text = "Up-right"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(72, 48)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(48, 23)
        Me.Button22.TabIndex = 1
        Me.Button22.Text = "Up"
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(8, 48)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(56, 23)
        Me.Button21.TabIndex = 0
        Me.Button21.Text = "Up-left"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(16, 256)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Network"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(16, 280)
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 6
        Me.Button3.Text = "Camera"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(16, 328)
        Me.Button4.Name = "Button4"
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "SIP"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(16, 304)
        Me.Button5.Name = "Button5"
        Me.Button5.TabIndex = 7
        Me.Button5.Text = "Image"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(16, 352)
        Me.Button6.Name = "Button6"
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "FTP"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(16, 400)
        Me.Button8.Name = "Button8"
        Me.Button8.TabIndex = 12
        Me.Button8.Text = "PTZ"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(16, 376)
        Me.Button9.Name = "Button9"
        Me.Button9.TabIndex = 11
        Me.Button9.Text = "SMTP"
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(16, 24)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(24, 16)
        Me.Label44.TabIndex = 21
        Me.Label44.Text = "IP"
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(144, 24)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 16)
        Me.Label45.TabIndex = 22
        Me.Label45.Text = "Phone"
        '
        'AxCSIPCtrl1
        '
        Me.AxCSIPCtrl1.Enabled = True
        Me.AxCSIPCtrl1.Location = New System.Drawing.Point(56, 48)
        Me.AxCSIPCtrl1.Name = "AxCSIPCtrl1"
        Me.AxCSIPCtrl1.OcxState = CType(resources.GetObject("AxCSIPCtrl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCSIPCtrl1.Size = New System.Drawing.Size(256, 192)
        Me.AxCSIPCtrl1.TabIndex = 23
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(376, 566)
        Me.Controls.Add(Me.AxCSIPCtrl1)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PanelNetwork)
        Me.Controls.Add(Me.PanelPTZ)
        Me.Controls.Add(Me.PanelSMTP)
        Me.Controls.Add(Me.PanelSIP)
        Me.Controls.Add(Me.PanelImage)
        Me.Controls.Add(Me.PanelCamera)
        Me.Controls.Add(Me.PanelFTP)
        Me.Name = "Form1"
        Me.Text = "Tordavo Netcam"
        Me.PanelNetwork.ResumeLayout(False)
        Me.PanelCamera.ResumeLayout(False)
        Me.PanelImage.ResumeLayout(False)
        Me.PanelSIP.ResumeLayout(False)
        Me.PanelFTP.ResumeLayout(False)
        Me.PanelSMTP.ResumeLayout(False)
        Me.PanelPTZ.ResumeLayout(False)
        CType(Me.AxCSIPCtrl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
