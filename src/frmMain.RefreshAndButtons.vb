' Keeps four signal towers, each with five lamp tiers, in step with the device layer and the
' on-screen list boxes and lamp images. Tier values arrive as the characters "1" to "3", which map
' to list box indexes 0 to 2 and show a colored lamp; any other character shows an empty lamp.
' Choosing a value in the fifth list box of tower 4 sends it through dll_comm.SetDeviceStatus and
' records it in states, but only after the call reports success. The firmware buttons query one
' tower each and print its version, while setTowerOff and resetListBox clear lamps, labels and
' selections. The return_value field is shared by all these handlers and holds the result of the
' most recent device call.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Index 0, 1 or 2 is sent as the character "1", "2" or "3" in the fifth tier position, with
    ''' "X" in the other four positions. For example, index 1 sends "2"c and stores 2 in states(4,
    ''' 5). Index -1, which resetListBox sets, matches no branch, so nothing is sent.
    ''' </summary>
    Private Sub ST4_ListBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST4_ListBox5.SelectedIndexChanged
        If ST4_ListBox5.SelectedIndex = 0 Then
            return_value = dll_comm.SetDeviceStatus(4, "X"c, "X"c, "X"c, "X"c, "1"c)
            ' A return of 1 means success. Any other value leaves before the image or states
            ' change, so the screen keeps its previous lamp and stored value while the list box
            ' already shows the new choice.
            If return_value <> 1 Then
                Exit Sub
            End If
            ' All three values show the same red lamp. Only states(4, 5) records which of the
            ' three was chosen.
            p4_5.Image = My.Resources.Resources.LAMP_RED_ON_36x34
            states(4, 5) = 1
        End If
        If ST4_ListBox5.SelectedIndex = 1 Then
            return_value = dll_comm.SetDeviceStatus(4, "X"c, "X"c, "X"c, "X"c, "2"c)
            If return_value <> 1 Then
                Exit Sub
            End If
            p4_5.Image = My.Resources.Resources.LAMP_RED_ON_36x34
            states(4, 5) = 2
        End If
        If ST4_ListBox5.SelectedIndex = 2 Then
            return_value = dll_comm.SetDeviceStatus(4, "X"c, "X"c, "X"c, "X"c, "3"c)
            If return_value <> 1 Then
                Exit Sub
            End If
            p4_5.Image = My.Resources.Resources.LAMP_RED_ON_36x34
            states(4, 5) = 3
        End If
    End Sub

    ''' <summary>
    ''' Shows one tower's reported tiers on screen: number 1 to 4 picks the tower, and any other
    ''' number changes nothing. The five tiers map in order to white, blue, green, yellow and red
    ''' lamps. A tier of "1", "2" or "3" selects list index Val(tier) - 1 and lights the lamp. For
    ''' example, tier3 = "2" gives 2 - 1 = 1, selects the second entry of ListBox3 and shows green.
    ''' Any other character shows an empty lamp and leaves that list box's selection as it was.
    ''' </summary>
    Private Sub Refresh_Signaltower(ByVal number As Integer, ByVal tier1 As Char, ByVal tier2 As Char, ByVal tier3 As Char, ByVal tier4 As Char, ByVal tier5 As Char)
        If number = 1 Then
            If (tier1 = "1") Or (tier1 = "2") Or (tier1 = "3") Then
                ' Setting SelectedIndex raises the list box's SelectedIndexChanged event whenever
                ' the index actually changes, so any handler attached to that event runs during
                ' the refresh.
                ST1_ListBox1.SelectedIndex = Val(tier1) - 1
                p1_1.Image = My.Resources.Resources.LAMP_WHITE_ON_36x34
            Else
                p1_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier2 = "1") Or (tier2 = "2") Or (tier2 = "3") Then
                ST1_ListBox2.SelectedIndex = Val(tier2) - 1
                p1_2.Image = My.Resources.Resources.LAMP_BLUE_ON_36x34
            Else
                p1_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier3 = "1") Or (tier3 = "2") Or (tier3 = "3") Then
                ST1_ListBox3.SelectedIndex = Val(tier3) - 1
                p1_3.Image = My.Resources.Resources.LAMP_GREEN_ON_36x34
            Else
                p1_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier4 = "1") Or (tier4 = "2") Or (tier4 = "3") Then
                ST1_ListBox4.SelectedIndex = Val(tier4) - 1
                p1_4.Image = My.Resources.Resources.LAMP_YELLOW_ON_36x34
            Else
                p1_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier5 = "1") Or (tier5 = "2") Or (tier5 = "3") Then
                ST1_ListBox5.SelectedIndex = Val(tier5) - 1
                p1_5.Image = My.Resources.Resources.LAMP_RED_ON_36x34
            Else
                p1_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
        End If

        If number = 2 Then
            If (tier1 = "1") Or (tier1 = "2") Or (tier1 = "3") Then
                ST2_ListBox1.SelectedIndex = Val(tier1) - 1
                p2_1.Image = My.Resources.Resources.LAMP_WHITE_ON_36x34
            Else
                p2_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier2 = "1") Or (tier2 = "2") Or (tier2 = "3") Then
                ST2_ListBox2.SelectedIndex = Val(tier2) - 1
                p2_2.Image = My.Resources.Resources.LAMP_BLUE_ON_36x34
            Else
                p2_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier3 = "1") Or (tier3 = "2") Or (tier3 = "3") Then
                ST2_ListBox3.SelectedIndex = Val(tier3) - 1
                p2_3.Image = My.Resources.Resources.LAMP_GREEN_ON_36x34
            Else
                p2_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier4 = "1") Or (tier4 = "2") Or (tier4 = "3") Then
                ST2_ListBox4.SelectedIndex = Val(tier4) - 1
                p2_4.Image = My.Resources.Resources.LAMP_YELLOW_ON_36x34
            Else
                p2_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier5 = "1") Or (tier5 = "2") Or (tier5 = "3") Then
                ST2_ListBox5.SelectedIndex = Val(tier5) - 1
                p2_5.Image = My.Resources.Resources.LAMP_RED_ON_36x34
            Else
                p2_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
        End If

        If number = 3 Then
            If (tier1 = "1") Or (tier1 = "2") Or (tier1 = "3") Then
                ST3_ListBox1.SelectedIndex = Val(tier1) - 1
                p3_1.Image = My.Resources.Resources.LAMP_WHITE_ON_36x34
            Else
                p3_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier2 = "1") Or (tier2 = "2") Or (tier2 = "3") Then
                ST3_ListBox2.SelectedIndex = Val(tier2) - 1
                p3_2.Image = My.Resources.Resources.LAMP_BLUE_ON_36x34
            Else
                p3_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier3 = "1") Or (tier3 = "2") Or (tier3 = "3") Then
                ST3_ListBox3.SelectedIndex = Val(tier3) - 1
                p3_3.Image = My.Resources.Resources.LAMP_GREEN_ON_36x34
            Else
                p3_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier4 = "1") Or (tier4 = "2") Or (tier4 = "3") Then
                ST3_ListBox4.SelectedIndex = Val(tier4) - 1
                p3_4.Image = My.Resources.Resources.LAMP_YELLOW_ON_36x34
            Else
                p3_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier5 = "1") Or (tier5 = "2") Or (tier5 = "3") Then
                ST3_ListBox5.SelectedIndex = Val(tier5) - 1
                p3_5.Image = My.Resources.Resources.LAMP_RED_ON_36x34
            Else
                p3_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
        End If

        ' Tower 4 takes the same steps as the other towers. Its fifth list box has a handler,
        ' though, so a changed tier5 here is sent back to the device.
        If number = 4 Then
            If (tier1 = "1") Or (tier1 = "2") Or (tier1 = "3") Then
                ST4_ListBox1.SelectedIndex = Val(tier1) - 1
                p4_1.Image = My.Resources.Resources.LAMP_WHITE_ON_36x34
            Else
                p4_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier2 = "1") Or (tier2 = "2") Or (tier2 = "3") Then
                ST4_ListBox2.SelectedIndex = Val(tier2) - 1
                p4_2.Image = My.Resources.Resources.LAMP_BLUE_ON_36x34
            Else
                p4_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier3 = "1") Or (tier3 = "2") Or (tier3 = "3") Then
                ST4_ListBox3.SelectedIndex = Val(tier3) - 1
                p4_3.Image = My.Resources.Resources.LAMP_GREEN_ON_36x34
            Else
                p4_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier4 = "1") Or (tier4 = "2") Or (tier4 = "3") Then
                ST4_ListBox4.SelectedIndex = Val(tier4) - 1
                p4_4.Image = My.Resources.Resources.LAMP_YELLOW_ON_36x34
            Else
                p4_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
            If (tier5 = "1") Or (tier5 = "2") Or (tier5 = "3") Then
                ' A new index on ST4_ListBox5 runs ST4_ListBox5_SelectedIndexChanged, which calls
                ' SetDeviceStatus and writes states(4, 5). If the index is unchanged, the event
                ' does not fire and nothing is sent.
                ST4_ListBox5.SelectedIndex = Val(tier5) - 1
                p4_5.Image = My.Resources.Resources.LAMP_RED_ON_36x34
            Else
                p4_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks tower 1 for its firmware version. Buttons 2 to 4 do the same for towers 2 to 4 and
    ''' write to Label3 to Label5.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim major, minor, revision As Integer
        return_value = dll_comm.GetFirmwareVersion(1, major, minor, revision)
        ' On any result other than 1, a message is shown and Label2 keeps its previous text.
        If return_value <> 1 Then
            MsgBox("Action could not be completed.")
            Exit Sub
        End If
        ' The three numbers are joined with dots. For example, 1, 4 and 0 gives "Version: 1.4.0".
        Label2.Text = "Version: " & major & "." & minor & "." & revision
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim major, minor, revision As Integer
        ' Tower 2's result goes to Label3.
        return_value = dll_comm.GetFirmwareVersion(2, major, minor, revision)

        If return_value <> 1 Then
            MsgBox("Action could not be completed.")
            Exit Sub
        End If
        Label3.Text = "Version: " & major & "." & minor & "." & revision
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim major, minor, revision As Integer

        ' Tower 3's result goes to Label4.
        return_value = dll_comm.GetFirmwareVersion(3, major, minor, revision)

        If return_value <> 1 Then
            MsgBox("Action could not be completed.")
            Exit Sub
        End If
        Label4.Text = "Version: " & major & "." & minor & "." & revision

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim major, minor, revision As Integer
        ' Tower 4's result goes to Label5.
        return_value = dll_comm.GetFirmwareVersion(4, major, minor, revision)
        If return_value <> 1 Then
            MsgBox("Action could not be completed.")
            Exit Sub
        End If
        Label5.Text = "Version: " & major & "." & minor & "." & revision
    End Sub

    ''' <summary>
    ''' Selection 0 empties the lamps of all four towers, and 1 to 4 empty only that tower. Any
    ''' other value does nothing. List box selections and the states array are not touched, so the
    ''' controls can disagree with the lamps until the next refresh.
    ''' </summary>
    Private Sub setTowerOff(ByVal selection As Integer)
        ' Each check is a separate If rather than ElseIf, which lets 0 match all four blocks.
        If (selection = 0) Or (selection = 1) Then
            p1_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p1_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p1_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p1_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p1_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        End If
        If (selection = 0) Or (selection = 2) Then
            p2_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p2_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p2_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p2_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p2_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        End If
        If (selection = 0) Or (selection = 3) Then
            p3_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p3_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p3_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p3_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p3_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        End If
        If (selection = 0) Or (selection = 4) Then
            p4_1.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p4_2.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p4_3.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p4_4.Image = My.Resources.Resources.LAMP_EMPTY_36x34
            p4_5.Image = My.Resources.Resources.LAMP_EMPTY_36x34
        End If
    End Sub

    ''' <summary>
    ''' Clears the four version labels, enables all twenty list boxes and removes every selection.
    ''' Lamp images are left as they are; setTowerOff is the method that empties those.
    ''' </summary>
    Private Sub resetListBox()
        Label2.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""

        ST1_ListBox1.Enabled = True
        ST1_ListBox2.Enabled = True
        ST1_ListBox3.Enabled = True
        ST1_ListBox4.Enabled = True
        ST1_ListBox5.Enabled = True
        ST2_ListBox1.Enabled = True
        ST2_ListBox2.Enabled = True
        ST2_ListBox3.Enabled = True
        ST2_ListBox4.Enabled = True
        ST2_ListBox5.Enabled = True
        ST3_ListBox1.Enabled = True
        ST3_ListBox2.Enabled = True
        ST3_ListBox3.Enabled = True
        ST3_ListBox4.Enabled = True
        ST3_ListBox5.Enabled = True
        ST4_ListBox1.Enabled = True
        ST4_ListBox2.Enabled = True
        ST4_ListBox3.Enabled = True
        ST4_ListBox4.Enabled = True
        ST4_ListBox5.Enabled = True

        ' Setting -1 raises SelectedIndexChanged on any box that had a selection. The only handler
        ' shown, on ST4_ListBox5, has no branch for -1, so no device call follows from this reset.
        ST1_ListBox1.SelectedIndex = -1
        ST1_ListBox2.SelectedIndex = -1
        ST1_ListBox3.SelectedIndex = -1
        ST1_ListBox4.SelectedIndex = -1
        ST1_ListBox5.SelectedIndex = -1
        ST2_ListBox1.SelectedIndex = -1
        ST2_ListBox2.SelectedIndex = -1
        ST2_ListBox3.SelectedIndex = -1
        ST2_ListBox4.SelectedIndex = -1
        ST2_ListBox5.SelectedIndex = -1
        ST3_ListBox1.SelectedIndex = -1
        ST3_ListBox2.SelectedIndex = -1
        ST3_ListBox3.SelectedIndex = -1
        ST3_ListBox4.SelectedIndex = -1
        ST3_ListBox5.SelectedIndex = -1
        ST4_ListBox1.SelectedIndex = -1
        ST4_ListBox2.SelectedIndex = -1
        ST4_ListBox3.SelectedIndex = -1
        ST4_ListBox4.SelectedIndex = -1
        ST4_ListBox5.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' ShowDialog opens frmInfo modally, so this form takes no input until that window is closed.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        frmInfo.ShowDialog()
    End Sub

    ''' <summary>
    ''' The Load handler does no work. No towers are read and no list boxes are filled or selected
    ''' when the form opens.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
