''' <summary>
''' Drives Form1 as a user would, with its AxCSIPCtrl on the camera stand-in, and reads what the
''' camera was told from the lines it prints or from its callbacks.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly previousOut As System.IO.TextWriter = Console.Out
    Private ReadOnly output As New System.IO.StringWriter()
    Private ReadOnly form As NetcamVB.Form1

    ''' <summary>
    ''' Console output is redirected before the form is built and shown, so any line printed while
    ''' the form loads is already captured in output.
    ''' </summary>
    Public Sub New()
        Console.SetOut(output)
        form = New NetcamVB.Form1()
        form.Show()
    End Sub

    ''' <summary>
    ''' The form is disposed while output is still the console target, so any line written as it is
    ''' torn down lands in output rather than the real console.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Console.SetOut(previousOut)
    End Sub

    ''' <summary>
    ''' Returns every line printed since construction, in order. Empty entries are dropped, so the
    ''' newline after the last line adds no blank element. Tests that care about one action count or
    ''' skip earlier lines.
    ''' </summary>
    Private Function Lines() As String()
        Return output.ToString().Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' Fills a panel's boxes, saves, overwrites them, cancels: the saved values come back.
    Private Sub AssertSaveThenCancelBringsBack(ByVal save As System.Windows.Forms.Button, ByVal cancel As System.Windows.Forms.Button, ByVal ParamArray boxes As System.Windows.Forms.TextBox())
        ' Gives each box a distinct text ("value0", "value1", ...), so restoring a value into the
        ' wrong box would fail the ordered comparison below.
        For i As Integer = 0 To boxes.Length - 1
            boxes(i).Text = "value" & i
        Next
        save.PerformClick()
        For Each box As System.Windows.Forms.TextBox In boxes
            box.Text = "edited"
        Next
        cancel.PerformClick()
        Assert.Equal(Enumerable.Range(0, boxes.Length).Select(Function(i) "value" & i), boxes.Select(Function(b) b.Text))
    End Sub

    ' Chooses items in a panel's lists, saves, chooses their first items, cancels: the saved items come back.
    Private Sub AssertSaveThenCancelBringsBack(ByVal save As System.Windows.Forms.Button, ByVal cancel As System.Windows.Forms.Button, ByVal saved As String(), ByVal ParamArray boxes As System.Windows.Forms.ComboBox())
        For i As Integer = 0 To boxes.Length - 1
            ' Each saved text must match a list item exactly. Otherwise FindStringExact yields -1,
            ' the selection is cleared and the final comparison fails.
            boxes(i).SelectedIndex = boxes(i).FindStringExact(saved(i))
        Next
        save.PerformClick()
        For Each box As System.Windows.Forms.ComboBox In boxes
            ' Index 0 is the overwrite, so a saved value that is itself the first item could not
            ' tell a restore apart from no change.
            box.SelectedIndex = 0
        Next
        cancel.PerformClick()
        Assert.Equal(saved, boxes.Select(Function(b) b.Text))
    End Sub

    <Fact>
    Public Sub ConnectFillsTheNetworkPanel()
        form.TextBox1.Text = "127.0.0.1"
        form.TextBox2.Text = "1001"
        form.Button1.PerformClick()

        ' Connect prints the address and port as two quoted strings, and the address also appears
        ' in the network panel's TextBox3.
        Assert.Contains("LR_CamConnect(""127.0.0.1"", ""1001"")", Lines())
        Assert.Equal("127.0.0.1", form.TextBox3.Text)
    End Sub

    <Fact>
    Public Sub NetworkSaveThenCancelBringsBackTheSavedValues()
        form.Button2.PerformClick()
        ' The radio choice is set before the save, so the check after cancel shows it is kept
        ' along with the boxes.
        form.RadioButton3.Checked = True
        AssertSaveThenCancelBringsBack(form.Button10, form.Button11, form.TextBox3, form.TextBox4, form.TextBox5, form.TextBox6, form.TextBox7, form.TextBox8, form.TextBox9)
        Assert.True(form.RadioButton3.Checked)
    End Sub

    <Fact>
    Public Sub SipSaveThenCancelBringsBackTheSavedValues()
        form.Button4.PerformClick()
        AssertSaveThenCancelBringsBack(form.Button17, form.Button16, form.TextBox23, form.TextBox24, form.TextBox25, form.TextBox26, form.TextBox27, form.TextBox28, form.TextBox29, form.TextBox30)
    End Sub

    <Fact>
    Public Sub FtpSaveThenCancelBringsBackTheSavedValues()
        form.Button6.PerformClick()
        AssertSaveThenCancelBringsBack(form.Button18, form.Button7, form.TextBox31, form.TextBox32, form.TextBox33)
    End Sub

    <Fact>
    Public Sub SmtpSaveThenCancelBringsBackTheSavedValues()
        form.Button9.PerformClick()
        AssertSaveThenCancelBringsBack(form.Button20, form.Button19, form.TextBox34, form.TextBox35, form.TextBox36, form.TextBox37, form.TextBox38, form.TextBox39, form.TextBox40, form.TextBox41, form.TextBox42)
    End Sub

    <Fact>
    Public Sub CameraSaveThenCancelBringsBackTheSavedValues()
        form.Button3.PerformClick()
        ' Saved texts pair with the combo boxes by position: ComboBox13 gets "CIF", ComboBox12
        ' "CBR", ComboBox11 "1024", ComboBox10 "15" and ComboBox9 "10".
        AssertSaveThenCancelBringsBack(form.Button13, form.Button12, {"CIF", "CBR", "1024", "15", "10"}, form.ComboBox13, form.ComboBox12, form.ComboBox11, form.ComboBox10, form.ComboBox9)
    End Sub

    <Fact>
    Public Sub ImageSaveThenCancelBringsBackTheSavedValues()
        form.Button5.PerformClick()
        AssertSaveThenCancelBringsBack(form.Button15, form.Button14, {"On", "4300K", "60", "25", "150", "20", "60 Hz", "180 deg"}, form.ComboBox1, form.ComboBox2, form.ComboBox3, form.ComboBox4, form.ComboBox5, form.ComboBox6, form.ComboBox7, form.ComboBox8)
    End Sub

    <Fact>
    Public Sub PtzButtonsSendTheirCodes()
        form.Button8.PerformClick()
        ' Lines printed before the PTZ clicks are counted here so the assertion compares only what
        ' the buttons printed.
        Dim before = Lines().Length
        For Each button In {form.Button21, form.Button22, form.Button23, form.Button24, form.Button25, form.Button26, form.Button27, form.Button28, form.Button29,
                            form.Button30, form.Button31, form.Button32, form.Button33, form.Button34, form.Button35, form.Button36, form.Button37,
                            form.Button38, form.Button39, form.Button40}
            button.PerformClick()
        Next

        ' Positional mapping: Button21 to Button29 send PTZ codes 7, 8, 9, 4, 5, 6, 1, 2, 3,
        ' Button30 to Button32 zoom 1, 2, 0, Button33 to Button37 cruise 1 to 5, Button38 and
        ' Button40 stop, and Button39 pans.
        Assert.Equal({"LR_PTZ(7, 1)", "LR_PTZ(8, 1)", "LR_PTZ(9, 1)", "LR_PTZ(4, 1)", "LR_PTZ(5, 1)", "LR_PTZ(6, 1)", "LR_PTZ(1, 1)", "LR_PTZ(2, 1)", "LR_PTZ(3, 1)",
                      "LR_Zoom(1)", "LR_Zoom(2)", "LR_Zoom(0)", "LR_Cruise(1)", "LR_Cruise(2)", "LR_Cruise(3)", "LR_Cruise(4)", "LR_Cruise(5)",
                      "LR_PTZStop()", "LR_Pan()", "LR_PTZStop()"}, Lines().Skip(before))
    End Sub

    <Fact>
    Public Sub ClosingEndsTheConnectionThenTheControl()
        form.Close()

        ' Order matters: the camera connection ends before the control itself.
        Assert.Equal({"LR_EndCamConnect()", "LR_End()"}, Lines().Skip(Lines().Length - 2))
    End Sub

    <Fact>
    Public Sub DeviceCallbackShowsEachCodeAtItsOffset()
        form.Button3.PerformClick()
        ' Arguments are resolution, vbrcbr, bitrate, frame rate, quality, pratio. Cancel
        ' (Button12) reloads the panel from the camera: resolution 3 shows "QCIF", vbrcbr 1 shows
        ' "CBR", and frame rate 1 and quality 4 appear as text.
        form.AxCSIPCtrl1.LR_SetDeviceConfig(3, 1, 64, 1, 4, 10)
        form.Button12.PerformClick()
        Assert.Equal({"QCIF", "CBR", "1", "4"}, {form.ComboBox13.Text, form.ComboBox12.Text, form.ComboBox10.Text, form.ComboBox9.Text})

        form.AxCSIPCtrl1.LR_SetDeviceConfig(4, 0, 64, 30, 30, 10)
        form.Button12.PerformClick()
        Assert.Equal({"CIF", "VBR", "30", "30"}, {form.ComboBox13.Text, form.ComboBox12.Text, form.ComboBox10.Text, form.ComboBox9.Text})

        ' The loop ends on 2048, which is the selection the out-of-list bitrate below must leave
        ' in place.
        For Each bitrate In {64, 128, 256, 384, 512, 768, 1024, 2048}
            form.AxCSIPCtrl1.LR_SetDeviceConfig(4, 0, bitrate, 30, 30, 10)
            form.Button12.PerformClick()
            Assert.Equal(CStr(bitrate), form.ComboBox11.Text)
        Next

        ' A bitrate outside the list leaves the selection as it was.
        form.AxCSIPCtrl1.LR_SetDeviceConfig(4, 0, 100, 30, 30, 10)
        form.Button12.PerformClick()
        Assert.Equal("2048", form.ComboBox11.Text)
    End Sub

    <Fact>
    Public Sub ImageCallbackShowsEachValueAtItsOffset()
        form.Button5.PerformClick()
        ' Arguments are brightness, contrast, saturation, hue, autoWB, autoAE, colortemp, rotate,
        ' freq. The first four (150, 20, 25, 60) appear as text in ComboBox5, 6, 4 and 3, and the
        ' remaining codes map to the labels asserted below.
        form.AxCSIPCtrl1.LR_SetImageConfig(150, 20, 25, 60, 3, 0, 1, 0, 1)
        form.Button14.PerformClick()

        Assert.Equal({"150", "20", "25", "60", "6500K", "On", "Normal", "60 Hz"},
                     {form.ComboBox5.Text, form.ComboBox6.Text, form.ComboBox4.Text, form.ComboBox3.Text, form.ComboBox2.Text, form.ComboBox1.Text, form.ComboBox8.Text, form.ComboBox7.Text})
    End Sub

    <Fact>
    Public Sub IpModeCodesAreOneForDhcpZeroForStaticIpTwoForPppoe()
        ' Starts at -1 so the assertion fails if the network callback never fires after
        ' LR_GetNetworkConfig.
        Dim sent As Integer = -1
        AddHandler form.AxCSIPCtrl1.LR_EVNetworkConfigCbk, Sub(sender, e) sent = e.ip_mode
        form.Button2.PerformClick()
        Dim radios = {form.RadioButton1, form.RadioButton2, form.RadioButton3}
        ' Codes pair with the radios by position: RadioButton1 sends 1, RadioButton2 sends 0 and
        ' RadioButton3 sends 2.
        Dim codes = {1, 0, 2}
        For i As Integer = 0 To 2
            radios(i).Checked = True
            form.Button10.PerformClick()
            form.AxCSIPCtrl1.LR_GetNetworkConfig()
            Assert.Equal(codes(i), sent)

            ' The camera is set to the same code, another radio is checked ((i + 1) Mod 3 wraps
            ' from 2 to 0), and cancel must check radios(i) again.
            form.AxCSIPCtrl1.LR_SetNetworkConfig(codes(i), "", "", "", "", "", "", "")
            radios((i + 1) Mod 3).Checked = True
            form.Button11.PerformClick()
            Assert.True(radios(i).Checked)
        Next

        ' A code outside them leaves the radio buttons as they were.
        form.RadioButton1.Checked = True
        form.AxCSIPCtrl1.LR_SetNetworkConfig(7, "", "", "", "", "", "", "")
        form.Button11.PerformClick()
        Assert.Equal({True, False, False}, radios.Select(Function(r) r.Checked))
    End Sub

    <Fact>
    Public Sub SaveSendsBrightnessFirstZeroAutoAeAndDeviceTenLast()
        Dim image As AxNetCam._ISIPCtrlEvents_LR_EVImageConfigCbkEvent = Nothing
        Dim device As AxNetCam._ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent = Nothing
        AddHandler form.AxCSIPCtrl1.LR_EVImageConfigCbk, Sub(sender, e) image = e
        AddHandler form.AxCSIPCtrl1.LR_EVDeviceConfigCbk, Sub(sender, e) device = e

        form.Button5.PerformClick()
        ' autoAE is set to 9 on the camera. After reload and save the camera reports 0, while the
        ' other eight values round-trip unchanged.
        form.AxCSIPCtrl1.LR_SetImageConfig(150, 20, 25, 60, 3, 9, 1, 0, 1)
        form.Button14.PerformClick()
        form.Button15.PerformClick()
        form.AxCSIPCtrl1.LR_GetImageConfig()
        Assert.Equal({150, 20, 25, 60, 3, 0, 1, 0, 1}, {image.brightness, image.contrast, image.saturation, image.hue, image.autoWB, image.autoAE, image.colortemp, image.rotate, image.freq})

        form.Button3.PerformClick()
        ' pratio 99 goes in, and after reload and save the camera reports 10. The other five
        ' values round-trip.
        form.AxCSIPCtrl1.LR_SetDeviceConfig(4, 1, 1024, 15, 12, 99)
        form.Button12.PerformClick()
        form.Button13.PerformClick()
        form.AxCSIPCtrl1.LR_GetDeviceConfig()
        Assert.Equal({4, 1, 1024, 15, 12, 10}, {device.resolution, device.vbrcbr, device.videobitrate, device.framerate, device.quality, device.pratio})
    End Sub
End Class
