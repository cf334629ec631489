' Drives a camera through the AxCSIPCtrl1 control from a Windows Forms window. On load it starts
' the control, and on close it ends the connection and the control. Settings move in two
' directions. Read buttons call an LR_Get method, and the control answers by raising an
' LR_EV...Cbk event whose handler copies the values into combo boxes, text boxes and radio
' buttons. Set buttons read those same controls back and pass them to the matching LR_Set method.
' Several combos are filled at load so that each item's index is its value minus the list's first
' value, and the callbacks rely on this to turn numbers into selections.
Option Strict Off
Option Explicit On 

Partial Public Class Form1

    ''' <summary>
    ''' STAThread gives the UI thread the single-threaded apartment that Windows Forms and the
    ''' hosted control need. Run blocks until the form closes, so the Closing handler is the last
    ''' place to release the control.
    ''' </summary>
    <System.STAThread()> Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1())
    End Sub

    ''' <summary>
    ''' InitializeComponent creates every control the handlers use, AxCSIPCtrl1 included, so it must
    ''' run before any event can fire.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Ending any current connection first lets this button reconnect with new address and
    ''' credential values. The network request that follows fills the Network panel through the
    ''' network callback.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        AxCSIPCtrl1.LR_EndCamConnect()
        AxCSIPCtrl1.LR_CamConnect(TextBox1.Text, TextBox2.Text)
        AxCSIPCtrl1.LR_GetNetworkConfig()
    End Sub

#Region " Netcam Function Call "

#Region " Start and End Netcam "

    ''' <summary>
    ''' LR_Start runs before any other call on the control, and Closing pairs it with LR_End. In
    ''' ComboBox3, 4, 5, 6 and 10, value v sits at index v - 1, so a hue of 50 selects index 49 and
    ''' saving reads back "50". ComboBox9 starts at 4, so quality 10 sits at index 6.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AxCSIPCtrl1.LR_Start()

        Dim ctr As Integer
        For ctr = 1 To 100
            ComboBox3.Items.Add(ctr)
        Next ctr

        For ctr = 1 To 31
            ComboBox4.Items.Add(ctr)
        Next ctr

        For ctr = 1 To 200
            ComboBox5.Items.Add(ctr)
        Next ctr

        For ctr = 1 To 32
            ComboBox6.Items.Add(ctr)
        Next ctr

        For ctr = 1 To 30
            ComboBox10.Items.Add(ctr)
        Next ctr

        For ctr = 4 To 30
            ComboBox9.Items.Add(ctr)
        Next ctr

    End Sub

#End Region

#End Region

#Region " Delegate Subroutines "

    ''' <summary>
    ''' Every panel button calls this before showing its own panel, so after any of them exactly one
    ''' of these seven panels is visible. A new panel must be added here, or it would stay visible
    ''' beside the next one.
    ''' </summary>
    Private Sub HideAllPanels()
        PanelNetwork.Visible = False
        PanelCamera.Visible = False
        PanelImage.Visible = False
        PanelSIP.Visible = False
        PanelFTP.Visible = False
        PanelSMTP.Visible = False
        PanelPTZ.Visible = False
    End Sub

#Region " Button to Panel "

    ''' <summary>
    ''' Each panel button asks the camera for that panel's settings and then swaps panels. The
    ''' fields are filled by the matching callback, not by this handler.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        AxCSIPCtrl1.LR_GetNetworkConfig()
        Call HideAllPanels()
        PanelNetwork.Visible = True
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        AxCSIPCtrl1.LR_GetDeviceConfig()
        Call HideAllPanels()
        PanelCamera.Visible = True
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        AxCSIPCtrl1.LR_GetImageConfig()
        Call HideAllPanels()
        PanelImage.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        AxCSIPCtrl1.LR_GetSipConfig()
        Call HideAllPanels()
        PanelSIP.Visible = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        AxCSIPCtrl1.LR_GetFTPConfig()
        Call HideAllPanels()
        PanelFTP.Visible = True
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        AxCSIPCtrl1.LR_GetSMTPConfig()
        Call HideAllPanels()
        PanelSMTP.Visible = True
    End Sub

    ''' <summary>
    ''' Unlike the other panel buttons, this one requests nothing, because the PTZ handlers only
    ''' send commands and no callback fills this panel.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Call HideAllPanels()
        PanelPTZ.Visible = True
    End Sub

#End Region

#Region " Set Configuration "

    ''' <summary>
    ''' Reads the image panel back in the shape the image callback writes it. Colour temperature,
    ''' white balance, frequency and rotation are sent as raw indices, or -1 when nothing is
    ''' selected. Hue, saturation, brightness and contrast are sent as combo text converted by CInt.
    ''' Empty text makes CInt throw an InvalidCastException, so nothing is sent.
    ''' </summary>
    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim temp_colortemp As Integer
        Dim temp_autoWB As Integer
        Dim temp_hue As Integer
        Dim temp_saturation As Integer
        Dim temp_brightness As Integer
        Dim temp_contrast As Integer
        Dim temp_freq As Integer
        Dim temp_rotate As Integer

        temp_colortemp = ComboBox1.SelectedIndex
        temp_autoWB = ComboBox2.SelectedIndex
        temp_hue = CInt(ComboBox3.Text)
        temp_saturation = CInt(ComboBox4.Text)
        temp_brightness = CInt(ComboBox5.Text)
        temp_contrast = CInt(ComboBox6.Text)
        temp_freq = ComboBox7.SelectedIndex
        temp_rotate = ComboBox8.SelectedIndex

        ' The argument order differs from the order the values were read, and the sixth argument
        ' is always 0.
        AxCSIPCtrl1.LR_SetImageConfig(temp_brightness, temp_contrast, temp_saturation, temp_hue, temp_autoWB, 0, temp_colortemp, temp_rotate, temp_freq)
    End Sub


    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim resolution As Integer
        Dim videobitrate As Integer
        Dim videoframerate As Integer
        Dim quality As Integer
        Dim vbrcbr As Integer

        ' Resolution is stored as the index times 4: the first item sends 0 and the second sends
        ' 4, which the device callback maps back to indices 0 and 1.
        resolution = ComboBox13.SelectedIndex * 4
        vbrcbr = ComboBox12.SelectedIndex
        videobitrate = CInt(ComboBox11.Text)
        videoframerate = CInt(ComboBox10.Text)
        quality = CInt(ComboBox9.Text)
        ' The last argument is always 10. Empty text in any of the three converted combos throws
        ' before this call.
        Call AxCSIPCtrl1.LR_SetDeviceConfig(resolution, vbrcbr, videobitrate, videoframerate, quality, 10)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' temp_ipmode starts at the Integer default 0, so with no radio button checked the mode
        ' sent is static IP.
        Dim temp_ipmode As Integer
        Dim temp_ipaddr As String
        Dim temp_submask As String
        Dim temp_defgateway As String
        Dim temp_primarydns As String
        Dim temp_secondarydns As String
        Dim temp_pppoeusername As String
        Dim temp_pppoepassword As String

        ' The codes are 1 DHCP, 0 static IP and 2 PPPoE, the same as in the network callback.
        If RadioButton1.Checked = True Then
            temp_ipmode = 1
        ElseIf RadioButton2.Checked = True Then
            temp_ipmode = 0
        ElseIf RadioButton3.Checked = True Then
            temp_ipmode = 2
        End If

        temp_ipaddr = TextBox3.Text
        temp_submask = TextBox4.Text
        temp_defgateway = TextBox5.Text
        temp_primarydns = TextBox6.Text
        temp_secondarydns = TextBox7.Text
        temp_pppoeusername = TextBox8.Text
        temp_pppoepassword = TextBox9.Text

        ' Every text value is sent as typed, including the PPPoE fields when another mode is
        ' chosen.
        AxCSIPCtrl1.LR_SetNetworkConfig(temp_ipmode, temp_ipaddr, temp_submask, temp_defgateway, temp_primarydns, temp_secondarydns, temp_pppoeusername, temp_pppoepassword)
    End Sub

#End Region

#Region " PTZ Function Call "

    ''' <summary>
    ''' These nine buttons send LR_PTZ codes 1 to 9 in the first argument, and the second argument
    ''' is always 1. The code-to-button pairing exists only in these handlers.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        AxCSIPCtrl1.LR_PTZ(7, 1)
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        AxCSIPCtrl1.LR_PTZ(8, 1)
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        AxCSIPCtrl1.LR_PTZ(9, 1)
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        AxCSIPCtrl1.LR_PTZ(4, 1)
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        AxCSIPCtrl1.LR_PTZ(5, 1)
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        AxCSIPCtrl1.LR_PTZ(6, 1)
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        AxCSIPCtrl1.LR_PTZ(1, 1)
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        AxCSIPCtrl1.LR_PTZ(2, 1)
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        AxCSIPCtrl1.LR_PTZ(3, 1)
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        ' The three zoom buttons send 1, 2 and 0.
        AxCSIPCtrl1.LR_Zoom(1)
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        AxCSIPCtrl1.LR_Zoom(2)
    End Sub

    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        AxCSIPCtrl1.LR_Zoom(0)
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        AxCSIPCtrl1.LR_Cruise(1)
    End Sub

    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        AxCSIPCtrl1.LR_Cruise(2)
    End Sub

    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        AxCSIPCtrl1.LR_Cruise(3)
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        AxCSIPCtrl1.LR_Cruise(4)
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        AxCSIPCtrl1.LR_Cruise(5)
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        ' Button40 makes the same LR_PTZStop call.
        AxCSIPCtrl1.LR_PTZStop()
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        AxCSIPCtrl1.LR_Pan()
    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        AxCSIPCtrl1.LR_PTZStop()
    End Sub
#End Region

#Region " FTP Function Call "

    ''' <summary>
    ''' These three boxes are the ones the FTP callback fills, so reading and then saving sends the
    ''' camera's own values back.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        Dim temp_server As String
        Dim temp_username As String
        Dim temp_password As String

        temp_server = TextBox31.Text
        temp_username = TextBox32.Text
        temp_password = TextBox33.Text

        AxCSIPCtrl1.LR_SetFTPConfig(temp_server, temp_username, temp_password)
    End Sub

#End Region

#Region " SMTP Function Call "

    ''' <summary>
    ''' The nine SMTP fields map one to one onto TextBox34 to TextBox42, matching the SMTP callback.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        Dim temp_smtpserver As String
        Dim temp_smtpusername As String
        Dim temp_smtppassword As String
        Dim temp_from As String
        Dim temp_to As String
        Dim temp_to2 As String
        Dim temp_to3 As String
        Dim temp_subject As String
        Dim temp_message As String

        temp_smtpserver = TextBox34.Text
        temp_smtpusername = TextBox35.Text
        temp_smtppassword = TextBox36.Text
        temp_from = TextBox37.Text
        temp_to = TextBox38.Text
        temp_to2 = TextBox39.Text
        temp_to3 = TextBox40.Text
        temp_subject = TextBox41.Text
        temp_message = TextBox42.Text

        AxCSIPCtrl1.LR_SetSMTPConfig(temp_smtpserver, temp_smtpusername, temp_smtppassword, temp_from, temp_to, temp_to2, temp_to3, temp_subject, temp_message)
    End Sub
#End Region

#Region " SIP Function Call "

    ''' <summary>
    ''' Ports are passed as strings, so whatever is typed is sent without numeric conversion or
    ''' checking.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim temp_SIPIP As String
        Dim temp_SIPPort As String
        Dim temp_Phone As String
        Dim temp_Username As String
        Dim temp_Password As String
        Dim temp_StunIP As String
        Dim temp_StunPort As String
        Dim temp_ClientPort As String


        temp_SIPIP = TextBox23.Text
        temp_SIPPort = TextBox24.Text
        temp_Phone = TextBox25.Text
        temp_Username = TextBox26.Text
        temp_Password = TextBox27.Text
        temp_StunIP = TextBox28.Text
        temp_StunPort = TextBox29.Text
        temp_ClientPort = TextBox30.Text

        AxCSIPCtrl1.LR_SetSipConfig(temp_SIPIP, temp_SIPPort, temp_Phone, temp_Username, temp_Password, temp_StunIP, temp_StunPort, temp_ClientPort)
    End Sub

#End Region

#End Region

#Region " Button Function "

    ''' <summary>
    ''' These buttons refresh a panel without switching to it, and the reply again arrives through
    ''' the matching callback.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Call AxCSIPCtrl1.LR_GetNetworkConfig()
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Call AxCSIPCtrl1.LR_GetSMTPConfig()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Call AxCSIPCtrl1.LR_GetSipConfig()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Call AxCSIPCtrl1.LR_GetImageConfig()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Call AxCSIPCtrl1.LR_GetDeviceConfig()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Call AxCSIPCtrl1.LR_GetFTPConfig()
    End Sub


#End Region

#Region " Form Unload "

    ''' <summary>
    ''' Ends the connection before LR_End shuts the control down, mirroring the start order in Load
    ''' and Button1.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        AxCSIPCtrl1.LR_EndCamConnect()
        AxCSIPCtrl1.LR_End()
    End Sub

#End Region

    ''' <summary>
    ''' Frame rate v selects index v - 1 and quality v selects index v - 4, so frame rate 25 selects
    ''' index 24. An index of -1 only clears the selection. Any other out-of-list index, such as
    ''' frame rate 31, makes SelectedIndex throw ArgumentOutOfRangeException, and the fields after
    ''' it stay unset.
    ''' </summary>
    Private Sub AxCSIPCtrl1_LR_EVDeviceConfigCbk1(ByVal sender As System.Object, ByVal e As AxNetCam._ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent) Handles AxCSIPCtrl1.LR_EVDeviceConfigCbk
        ComboBox12.SelectedIndex = e.vbrcbr
        ComboBox10.SelectedIndex = e.framerate - 1
        ComboBox9.SelectedIndex = e.quality - 4
        ' Any resolution code below 4 shows as the first item and any code of 4 or above as the
        ' second. Saving sends 0 for the first item and 4 for the second.
        If e.resolution < 4 Then
            ComboBox13.SelectedIndex = 0
        Else
            ComboBox13.SelectedIndex = 1
        End If

        ' Only these eight bitrates map to indices 0 to 7, for example 512 to index 4. Any other
        ' rate leaves ComboBox11's previous selection, which a later save sends.
        If e.videobitrate = 64 Then
            ComboBox11.SelectedIndex = 0
        ElseIf e.videobitrate = 128 Then
            ComboBox11.SelectedIndex = 1
        ElseIf e.videobitrate = 256 Then
            ComboBox11.SelectedIndex = 2
        ElseIf e.videobitrate = 384 Then
            ComboBox11.SelectedIndex = 3
        ElseIf e.videobitrate = 512 Then
            ComboBox11.SelectedIndex = 4
        ElseIf e.videobitrate = 768 Then
            ComboBox11.SelectedIndex = 5
        ElseIf e.videobitrate = 1024 Then
            ComboBox11.SelectedIndex = 6
        ElseIf e.videobitrate = 2048 Then
            ComboBox11.SelectedIndex = 7
        End If
    End Sub

    Private Sub AxCSIPCtrl1_LR_EVFtpConfigCbk1(ByVal sender As System.Object, ByVal e As AxNetCam._ISIPCtrlEvents_LR_EVFtpConfigCbkEvent) Handles AxCSIPCtrl1.LR_EVFtpConfigCbk
        TextBox31.Text = e.server
        TextBox32.Text = e.username
        TextBox33.Text = e.password
    End Sub

    ''' <summary>
    ''' Hue, saturation, brightness and contrast shift by one to match the lists built at load, so
    ''' brightness 128 selects index 127. The other four values are used as indices directly. The
    ''' same out-of-range rule as the device callback applies, for example a hue of 101.
    ''' </summary>
    Private Sub AxCSIPCtrl1_LR_EVImageConfigCbk1(ByVal sender As System.Object, ByVal e As AxNetCam._ISIPCtrlEvents_LR_EVImageConfigCbkEvent) Handles AxCSIPCtrl1.LR_EVImageConfigCbk
        ComboBox1.SelectedIndex = e.colortemp
        ComboBox2.SelectedIndex = e.autoWB
        ComboBox3.SelectedIndex = e.hue - 1
        ComboBox4.SelectedIndex = e.saturation - 1
        ComboBox5.SelectedIndex = e.brightness - 1
        ComboBox6.SelectedIndex = e.contrast - 1
        ComboBox7.SelectedIndex = e.freq
        ComboBox8.SelectedIndex = e.rotate
    End Sub

    ''' <summary>
    ''' An ip_mode other than 0, 1 or 2 changes no radio button, so the previous choice stays and a
    ''' later save sends it.
    ''' </summary>
    Private Sub AxCSIPCtrl1_LR_EVNetworkConfigCbk1(ByVal sender As System.Object, ByVal e As AxNetCam._ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent) Handles AxCSIPCtrl1.LR_EVNetworkConfigCbk
        If e.ip_mode = 1 Then 'DHCP
            RadioButton1.Checked = True
        ElseIf e.ip_mode = 0 Then
            RadioButton2.Checked = True 'Static IP
        ElseIf e.ip_mode = 2 Then
            RadioButton3.Checked = True 'PPPoE
        End If

        TextBox3.Text = e.ipaddr
        TextBox4.Text = e.netcam_sub_netmask
        TextBox5.Text = e.netcam_default_gateway
        TextBox6.Text = e.netcam_pri_dns
        TextBox7.Text = e.netcam_sec_dns
        TextBox8.Text = e.pppoe_username
        TextBox9.Text = e.pppoe_password
    End Sub

    Private Sub AxCSIPCtrl1_LR_EVSipConfigCbk1(ByVal sender As System.Object, ByVal e As AxNetCam._ISIPCtrlEvents_LR_EVSipConfigCbkEvent) Handles AxCSIPCtrl1.LR_EVSipConfigCbk
        TextBox23.Text = e.sipIP
        TextBox24.Text = e.sipPort
        TextBox25.Text = e.phone
        TextBox26.Text = e.username
        TextBox27.Text = e.password
        TextBox28.Text = e.stunIP
        TextBox29.Text = e.stunPort
        TextBox30.Text = e.clientPort
    End Sub

    Private Sub AxCSIPCtrl1_LR_EVSmtpConfigCbk1(ByVal sender As System.Object, ByVal e As AxNetCam._ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent) Handles AxCSIPCtrl1.LR_EVSmtpConfigCbk
        TextBox34.Text = e.server
        TextBox35.Text = e.username
        TextBox36.Text = e.password
        TextBox37.Text = e.from
        TextBox38.Text = e.to
        TextBox39.Text = e.to2
        TextBox40.Text = e.to3
        TextBox41.Text = e.subject
        TextBox42.Text = e.message
    End Sub
End Class
