' Handlers on the main form talk to USB signal towers through dll_comm and keep the screen in step
' with them. The search button counts the devices and reads each one's tier status, serial and
' location. It enables one panel for each of the first four devices and lets Refresh_Signaltower
' redraw that tower. Each lamp's off button or mode list sends SetDeviceStatus for one device with
' a new character for a single tier and "X" for the other four. Only when that call returns 1 does
' the handler change the lamp image and the shared states(device, tier) array, so panels become
' usable only after a search.
Partial Public Class frmMain


    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

    'Wird vom Windows Form Designer benötigt.

#End Region

    ''' <summary>
    ''' Draws a red horizontal line two pixels wide at y = 80, from x = 10 to x = 1010, on every
    ''' repaint. The pen is created again on each call, so it is disposed at the end of the call.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim myPen As New System.Drawing.Pen(Color.Red, 2)
        e.Graphics.DrawLine(myPen, 10, 80, 1010, 80)
        myPen.Dispose()
    End Sub


    ''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''
    ' click event for the search button 

    Private Sub btn_list_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_list.Click
        ' These are passed to GetDeviceSerial and GetDeviceLocation and then written to the text
        ' box for the current device.
        Dim locationID As Integer, typeCode As Integer, batchCode As Integer, serialCode As Integer
        Dim i As Integer
        ' One status character per tier, read by GetDeviceStatus and passed on unchanged to
        ' Refresh_Signaltower.
        Dim tier1, tier2, tier3, tier4, tier5 As Char

        txt_list.Text = ""
        ' All four panels are disabled and the towers and lists reset before searching. This keeps
        ' a panel whose device is gone from staying usable, because the loop below re-enables only
        ' the panels of devices it finds.
        ST1.Enabled = False
        ST2.Enabled = False
        ST3.Enabled = False
        ST4.Enabled = False
        setTowerOff(0)
        resetListBox()

        txt_list.Text = ""
        ' find number of available devices
        device_number = dll_comm.SetUsbDevice()
        ' With zero devices the loop below does not run, and the closing "ready" line is not
        ' added.
        If device_number = 0 Then
            txt_list.Text &= "No USB Terminal Element found." & vbCrLf & "Please connect a device and search again."
        Else
            txt_list.Text &= device_number & " USB Terminal Element found." & vbCrLf & "Please wait a moment..." & vbCrLf & vbCrLf
        End If

        ' Update textbox
        Me.Refresh()

        ' write information about devices
        For i = 1 To device_number
            ' Get Status of specific dvice and make GUI up to date
            return_value = dll_comm.GetDeviceStatus(i, tier1, tier2, tier3, tier4, tier5)
            ' Any return value other than 1 counts as a failure. On Cancel, the devices after this
            ' one are not listed and their panels stay disabled.
            If Not (return_value = 1) Then
                If MsgBox("Action could not be completed. Try again?", MsgBoxStyle.RetryCancel) = MsgBoxResult.Retry Then
                    ' A retry runs the whole search again from the start, which clears the text
                    ' box and disables every panel first. That search lists every device, so this
                    ' one ends here.
                    Call btn_list_Click(sender, e)
                    Exit Sub
                Else
                    Exit Sub
                End If
            End If

            ' Only devices 1 to 4 have a panel. A fifth or later device is still queried and
            ' listed, but no panel is enabled for it.
            If (i = 1) Then
                ST1.Enabled = True
            End If
            If (i = 2) Then
                ST2.Enabled = True
            End If
            If (i = 3) Then
                ST3.Enabled = True
            End If
            If (i = 4) Then
                ST4.Enabled = True
            End If

            ' update specific ST (update states and GUI)
            Call Refresh_Signaltower(i, tier1, tier2, tier3, tier4, tier5)

            ' The serial and location lines below are added only when their call returns a
            ' non-zero value; otherwise that line is left out with no message.
            txt_list.Text &= "Device ID:" & i & vbCrLf

            ' write serialID of specific device to text box
            If (dll_comm.GetDeviceSerial(i, typeCode, batchCode, serialCode) <> 0) Then
                txt_list.Text &= "Serial ID:" & typeCode & "-" & batchCode & "-" & serialCode & vbCrLf
            End If
            ' write location of specific device to text box
            If (dll_comm.GetDeviceLocation(i, locationID) <> 0) Then
                txt_list.Text &= "Location ID:" & locationID & vbCrLf & vbCrLf
            End If

            ' Repainting after each device makes the text box fill in step by step while the
            ' device calls are running.
            Me.Refresh()

        Next

        ' The closing line appears only when at least one device was found.
        If (device_number > 0) Then
            txt_list.Text &= "... ready!"
        End If

    End Sub


    ''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''
    ' click events for the tower lamps 

    Private Sub S1_T1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S1_T1.Click
        ' Turns off tier 1 of device 1 by sending "0" for that tier and "X" for the rest. If the
        ' call fails, the image, the list and states stay as they were.
        return_value = dll_comm.SetDeviceStatus(1, "0"c, "X"c, "X"c, "X"c, "X"c)
        If Not (return_value = 1) Then Exit Sub
        Me.p1_1.Image = My.Resources.LAMP_EMPTY_36x34
        ' Clearing the selection raises SelectedIndexChanged. Index -1 matches none of that
        ' handler's cases 0 to 2, so no second command is sent.
        Me.ST1_ListBox1.SelectedIndex = -1
        ' states(device, tier) holds 0 for off, or 1 to 3 for the mode picked in the list.
        states(1, 1) = 0
    End Sub

    ''' <summary>
    ''' The list index maps to the tier character and to the stored state by adding one: index 0
    ''' sends "1", index 1 sends "2", index 2 sends "3". For example, picking the second entry sends
    ''' "2" for tier 1 and stores states(1, 1) = 2. All three modes show the same lit image, so the
    ''' mode is kept only in states and on the device.
    ''' </summary>
    Private Sub ST1_ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST1_ListBox1.SelectedIndexChanged
        If Me.ST1_ListBox1.SelectedIndex = 0 Then
            return_value = dll_comm.SetDeviceStatus(1, "1"c, "X"c, "X"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_1.Image = My.Resources.LAMP_WHITE_ON_36x34
            states(1, 1) = 1
        End If
        If Me.ST1_ListBox1.SelectedIndex = 1 Then
            return_value = dll_comm.SetDeviceStatus(1, "2"c, "X"c, "X"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_1.Image = My.Resources.LAMP_WHITE_ON_36x34
            states(1, 1) = 2
        End If
        If Me.ST1_ListBox1.SelectedIndex = 2 Then
            return_value = dll_comm.SetDeviceStatus(1, "3"c, "X"c, "X"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_1.Image = My.Resources.LAMP_WHITE_ON_36x34
            states(1, 1) = 3
        End If

    End Sub

    ''' <summary>
    ''' Same as the tier 1 off button, but for tier 2, the second character of SetDeviceStatus.
    ''' </summary>
    Private Sub S1_T2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S1_T2.Click
        return_value = dll_comm.SetDeviceStatus(1, "X"c, "0"c, "X"c, "X"c, "X"c)
        If Not (return_value = 1) Then Exit Sub
        Me.p1_2.Image = My.Resources.LAMP_EMPTY_36x34
        Me.ST1_ListBox2.SelectedIndex = -1
        states(1, 2) = 0
    End Sub

    ''' <summary>
    ''' Tier 2 of device 1 uses the same index-plus-one mapping as tier 1 and shows the blue lamp
    ''' image.
    ''' </summary>
    Private Sub ST1_ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST1_ListBox2.SelectedIndexChanged
        If Me.ST1_ListBox2.SelectedIndex = 0 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "1"c, "X"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_2.Image = My.Resources.LAMP_BLUE_ON_36x34
            states(1, 2) = 1
        End If
        If Me.ST1_ListBox2.SelectedIndex = 1 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "2"c, "X"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_2.Image = My.Resources.LAMP_BLUE_ON_36x34
            states(1, 2) = 2
        End If
        If Me.ST1_ListBox2.SelectedIndex = 2 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "3"c, "X"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_2.Image = My.Resources.LAMP_BLUE_ON_36x34
            states(1, 2) = 3
        End If

    End Sub

    ''' <summary>
    ''' Turns off tier 3 of device 1 with "0" in the third character. Clearing the list afterwards
    ''' sends nothing, as with tier 1.
    ''' </summary>
    Private Sub S1_T3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S1_T3.Click
        return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "0"c, "X"c, "X"c)
        If Not (return_value = 1) Then Exit Sub
        Me.p1_3.Image = My.Resources.LAMP_EMPTY_36x34
        Me.ST1_ListBox3.SelectedIndex = -1
        states(1, 3) = 0
    End Sub

    ''' <summary>
    ''' Tier 3 of device 1 uses the same mapping and the green lamp image.
    ''' </summary>
    Private Sub ST1_ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST1_ListBox3.SelectedIndexChanged
        If Me.ST1_ListBox3.SelectedIndex = 0 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "1"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_3.Image = My.Resources.LAMP_GREEN_ON_36x34
            states(1, 3) = 1
        End If
        If Me.ST1_ListBox3.SelectedIndex = 1 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "2"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_3.Image = My.Resources.LAMP_GREEN_ON_36x34
            states(1, 3) = 2
        End If
        If Me.ST1_ListBox3.SelectedIndex = 2 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "3"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_3.Image = My.Resources.LAMP_GREEN_ON_36x34
            states(1, 3) = 3
        End If

    End Sub

    ''' <summary>
    ''' Turns off tier 4 of device 1 with "0" in the fourth character.
    ''' </summary>
    Private Sub S1_T4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S1_T4.Click
        return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "X"c, "0"c, "X"c)
        If Not (return_value = 1) Then Exit Sub
        Me.p1_4.Image = My.Resources.LAMP_EMPTY_36x34
        Me.ST1_ListBox4.SelectedIndex = -1
        states(1, 4) = 0
    End Sub

    ''' <summary>
    ''' Tier 4 of device 1 uses the same mapping and the yellow lamp image.
    ''' </summary>
    Private Sub ST1_ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST1_ListBox4.SelectedIndexChanged
        If Me.ST1_ListBox4.SelectedIndex = 0 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "X"c, "1"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
            states(1, 4) = 1
        End If
        If Me.ST1_ListBox4.SelectedIndex = 1 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "X"c, "2"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
            states(1, 4) = 2
        End If
        If Me.ST1_ListBox4.SelectedIndex = 2 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "X"c, "3"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
            states(1, 4) = 3
        End If

    End Sub

    ''' <summary>
    ''' Turns off tier 5 of device 1 with "0" in the fifth character, the last tier.
    ''' </summary>
    Private Sub S1_T5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S1_T5.Click
        return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "X"c, "X"c, "0"c)
        If Not (return_value = 1) Then Exit Sub
        Me.p1_5.Image = My.Resources.LAMP_EMPTY_36x34
        Me.ST1_ListBox5.SelectedIndex = -1
        states(1, 5) = 0
    End Sub

    ''' <summary>
    ''' Tier 5 of device 1 uses the same mapping and the red lamp image.
    ''' </summary>
    Private Sub ST1_ListBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST1_ListBox5.SelectedIndexChanged
        If Me.ST1_ListBox5.SelectedIndex = 0 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "X"c, "X"c, "1"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_5.Image = My.Resources.LAMP_RED_ON_36x34
            states(1, 5) = 1
        End If
        If Me.ST1_ListBox5.SelectedIndex = 1 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "X"c, "X"c, "2"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_5.Image = My.Resources.LAMP_RED_ON_36x34
            states(1, 5) = 2
        End If
        If Me.ST1_ListBox5.SelectedIndex = 2 Then
            return_value = dll_comm.SetDeviceStatus(1, "X"c, "X"c, "X"c, "X"c, "3"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p1_5.Image = My.Resources.LAMP_RED_ON_36x34
            states(1, 5) = 3
        End If

    End Sub

    ''' <summary>
    ''' Same as the tier 1 off button of device 1, but it sends to device 2 and writes row 2 of
    ''' states. The panel is enabled only when the search found at least two devices.
    ''' </summary>
    Private Sub S2_T1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S2_T1.Click
        return_value = dll_comm.SetDeviceStatus(2, "0"c, "X"c, "X"c, "X"c, "X"c)
        If Not (return_value = 1) Then Exit Sub
        Me.p2_1.Image = My.Resources.LAMP_EMPTY_36x34
        Me.ST2_ListBox1.SelectedIndex = -1
        states(2, 1) = 0
    End Sub

    ''' <summary>
    ''' Device 2, tier 1 uses the same index-plus-one mapping as device 1: index 2 sends "3" and
    ''' stores states(2, 1) = 3. The image changes only after the device returns 1.
    ''' </summary>
    Private Sub ST2_ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST2_ListBox1.SelectedIndexChanged
        If Me.ST2_ListBox1.SelectedIndex = 0 Then
            return_value = dll_comm.SetDeviceStatus(2, "1"c, "X"c, "X"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p2_1.Image = My.Resources.LAMP_WHITE_ON_36x34
            states(2, 1) = 1
        End If
        If Me.ST2_ListBox1.SelectedIndex = 1 Then
            return_value = dll_comm.SetDeviceStatus(2, "2"c, "X"c, "X"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p2_1.Image = My.Resources.LAMP_WHITE_ON_36x34
            states(2, 1) = 2
        End If
        If Me.ST2_ListBox1.SelectedIndex = 2 Then
            return_value = dll_comm.SetDeviceStatus(2, "3"c, "X"c, "X"c, "X"c, "X"c)
            If Not (return_value = 1) Then Exit Sub
            Me.p2_1.Image = My.Resources.LAMP_WHITE_ON_36x34
            states(2, 1) = 3
        End If
    End Sub

End Class
