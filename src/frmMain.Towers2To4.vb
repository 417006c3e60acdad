Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "private methods"


    ''' <summary>
    ''' Reset button for station 2, position 2. It sends "0" in this lamp's slot and "X" in the
    ''' other four, so one call addresses only one lamp.
    ''' </summary>
    Private Sub S2_T2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S2_T2.Click
        ' Argument order is the station number, then one string for each position from 1 to 5.
        return_value = SetDeviceStatus(2, "X", "0", "X", "X", "X")
        ' The picture, list and states change only when the device returns 1. On any other result
        ' the panel keeps showing the previous state.
        If return_value = 1 Then
            ' This line runs only after the device returned 1, so the empty picture never shows a
            ' reset that the device refused.
            p2_2.Image = My.Resources.LAMP_EMPTY_36x34
            ' Clearing the selection raises SelectedIndexChanged on this list. Index -1 matches
            ' none of the checks there, so no second device call is made.
            ST2_ListBox2.SelectedIndex = -1
            ' The reset writes 0, and the list handler below writes 1 to 3 into the same cell. In
            ' this file, states(2, 2) therefore holds the last code the device accepted for this
            ' lamp.
            states(2, 2) = 0
        End If
    End Sub

    ''' <summary>
    ''' Sends the chosen mode for station 2, position 2. Picking the entry that is already selected
    ''' raises no event, so the same mode is not sent again until another entry is picked or the
    ''' lamp is reset.
    ''' </summary>
    Private Sub ST2_ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST2_ListBox2.SelectedIndexChanged
        ' Exactly one of the three checks matches an index from 0 to 2. For example, index 0 sends
        ' "1" and stores 1, and index 2 sends "3" and stores 3.
        If ST2_ListBox2.SelectedIndex = 0 Then
            ' return_value is a form-level field that every handler overwrites, so after this line
            ' it holds only the result of this call.
            return_value = SetDeviceStatus(2, "X", "1", "X", "X", "X")
            ' If the device does not return 1, the list keeps the new selection while the picture
            ' and states keep their old values.
            If return_value = 1 Then
                ' All three modes use the same blue picture, so only states records which mode is
                ' active.
                p2_2.Image = My.Resources.LAMP_BLUE_ON_36x34
                ' The stored number is the list index plus one. It is written after the device
                ' accepted the code, so a failed send leaves the earlier value in place.
                states(2, 2) = 1
            End If
        End If
        ' These are separate If blocks, not ElseIf. Nothing in this handler changes the selection,
        ' so once one check has matched, the later checks compare the same index and fail.
        If ST2_ListBox2.SelectedIndex = 1 Then
            ' Index 1 sends "2" in the second slot, which is the slot for position 2.
            return_value = SetDeviceStatus(2, "X", "2", "X", "X", "X")
            If return_value = 1 Then
                p2_2.Image = My.Resources.LAMP_BLUE_ON_36x34
                ' The picture matches mode 1, so the difference between modes 1 and 2 shows only
                ' in this value and in the list selection.
                states(2, 2) = 2
            End If
        End If
        ' Index 2 is the last index handled. Any other index matches no check, and the handler
        ' ends without calling the device.
        If ST2_ListBox2.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(2, "X", "3", "X", "X", "X")
            If return_value = 1 Then
                p2_2.Image = My.Resources.LAMP_BLUE_ON_36x34
                ' 3 is the highest value any list handler in this file stores. The range of a lamp
                ' cell is 0 to 3.
                states(2, 2) = 3
            End If
        End If
    End Sub

    ''' <summary>
    ''' This is the reset for station 2, position 3. It has the same shape as the position 2 reset,
    ''' with "0" moved to the third slot and the p2_3 picture, ST2_ListBox3 and states(2, 3) as
    ''' targets.
    ''' </summary>
    Private Sub S2_T3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S2_T3.Click
        ' The slot decides which lamp is reset. Putting "0" in a different slot would reset
        ' another position on the same station.
        return_value = SetDeviceStatus(2, "X", "X", "0", "X", "X")
        If return_value = 1 Then
            p2_3.Image = My.Resources.LAMP_EMPTY_36x34
            ' If the list already has no selection, setting -1 again raises no event. Otherwise
            ' the handler runs with index -1 and sends nothing.
            ST2_ListBox3.SelectedIndex = -1
            ' This is the last step, so states changes only after the picture and the list have
            ' been cleared.
            states(2, 3) = 0
        End If
    End Sub

    ''' <summary>
    ''' Position 3 lamps use the green picture for every mode. The index-to-code mapping is the same
    ''' as for position 2.
    ''' </summary>
    Private Sub ST2_ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST2_ListBox3.SelectedIndexChanged
        ' Index 0 becomes code "1" in the third slot, the same mapping every list in this file
        ' uses.
        If ST2_ListBox3.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(2, "X", "X", "1", "X", "X")
            If return_value = 1 Then
                p2_3.Image = My.Resources.LAMP_GREEN_ON_36x34
                ' If the call fails, this value stays at its old number, for example 0 after a
                ' reset, even though the list now shows the first entry.
                states(2, 3) = 1
            End If
        End If
        If ST2_ListBox3.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(2, "X", "X", "2", "X", "X")
            If return_value = 1 Then
                p2_3.Image = My.Resources.LAMP_GREEN_ON_36x34
                ' For example, picking the second entry sends "2" and, on success, leaves
                ' states(2, 3) = 2.
                states(2, 3) = 2
            End If
        End If
        If ST2_ListBox3.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(2, "X", "X", "3", "X", "X")
            If return_value = 1 Then
                p2_3.Image = My.Resources.LAMP_GREEN_ON_36x34
                ' Choosing the third entry sends "3" and stores 3.
                states(2, 3) = 3
            End If
        End If

    End Sub

    ''' <summary>
    ''' The reset works like the other positions, with "0" in the fourth string slot.
    ''' </summary>
    Private Sub S2_T4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S2_T4.Click
        ' The first argument selects station 2. The code position among the five strings selects
        ' the lamp, here position 4.
        return_value = SetDeviceStatus(2, "X", "X", "X", "0", "X")
        If return_value = 1 Then
            p2_4.Image = My.Resources.LAMP_EMPTY_36x34
            ' This happens after the picture change and before the states write. Any
            ' SelectedIndexChanged run that it raises finishes before states(2, 4) is set to 0.
            ST2_ListBox4.SelectedIndex = -1
            states(2, 4) = 0
        End If

    End Sub

    ''' <summary>
    ''' Position 4 lamps use the yellow picture for every mode.
    ''' </summary>
    Private Sub ST2_ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST2_ListBox4.SelectedIndexChanged
        ' If the call does not return 1, nothing inside the inner If runs. The list still shows
        ' index 0, because the user's selection is not rolled back.
        If ST2_ListBox4.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(2, "X", "X", "X", "1", "X")
            If return_value = 1 Then
                p2_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
                states(2, 4) = 1
            End If
        End If
        If ST2_ListBox4.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(2, "X", "X", "X", "2", "X")
            If return_value = 1 Then
                p2_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
                ' Mode 2 keeps the yellow picture, so states is the only record here of which of
                ' the three codes was accepted.
                states(2, 4) = 2
            End If
        End If
        If ST2_ListBox4.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(2, "X", "X", "X", "3", "X")
            If return_value = 1 Then
                p2_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
                ' After this, states(2, 4) = 3 until a reset or another successful pick replaces
                ' it.
                states(2, 4) = 3
            End If
        End If

    End Sub

    ''' <summary>
    ''' Position 5 is the last string slot in the call.
    ''' </summary>
    Private Sub S2_T5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S2_T5.Click
        ' The fifth and last string slot carries the reset code for position 5.
        return_value = SetDeviceStatus(2, "X", "X", "X", "X", "0")
        If return_value = 1 Then
            p2_5.Image = My.Resources.LAMP_EMPTY_36x34
            ' Clearing the list means that picking the same entry again later counts as a change
            ' and sends its code once more.
            ST2_ListBox5.SelectedIndex = -1
            ' Station 2 resets all follow the same order: device call, picture, list, then states.
            states(2, 5) = 0
        End If
    End Sub
    ''' <summary>
    ''' Position 5 lamps use the red picture for every mode.
    ''' </summary>
    Private Sub ST2_ListBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST2_ListBox5.SelectedIndexChanged
        If ST2_ListBox5.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(2, "X", "X", "X", "X", "1")
            If return_value = 1 Then
                p2_5.Image = My.Resources.LAMP_RED_ON_36x34
                ' For example, index 0 sends "1" in the fifth slot and, on success, stores
                ' states(2, 5) = 1.
                states(2, 5) = 1
            End If
        End If
        If ST2_ListBox5.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(2, "X", "X", "X", "X", "2")
            If return_value = 1 Then
                p2_5.Image = My.Resources.LAMP_RED_ON_36x34
                ' On success the red picture stays as it was for mode 1. Only this cell changes
                ' from its previous value to 2.
                states(2, 5) = 2
            End If
        End If
        If ST2_ListBox5.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(2, "X", "X", "X", "X", "3")
            If return_value = 1 Then
                p2_5.Image = My.Resources.LAMP_RED_ON_36x34
                ' This is the end of station 2. The next handlers repeat the pattern with 3 as the
                ' first argument and as the states row.
                states(2, 5) = 3
            End If
        End If
    End Sub


    ''' <summary>
    ''' Station 3 follows the same pattern, starting at position 1. The first argument is 3, and the
    ''' lamp's code goes in the first of the five string slots.
    ''' </summary>
    Private Sub S3_T1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S3_T1.Click
        ' The reset code goes in the first slot, so only position 1 of station 3 is addressed.
        return_value = SetDeviceStatus(3, "0", "X", "X", "X", "X")
        If return_value = 1 Then
            p3_1.Image = My.Resources.LAMP_EMPTY_36x34
            ' As with station 2, clearing the list fires its handler with index -1, which sends
            ' nothing.
            ST3_ListBox1.SelectedIndex = -1
            ' Row 3 of states belongs to station 3, and column 1 to position 1. The same row and
            ' column scheme holds for every cell written in this file.
            states(3, 1) = 0
        End If
    End Sub

    ''' <summary>
    ''' Position 1 lamps use the white picture for every mode.
    ''' </summary>
    Private Sub ST3_ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST3_ListBox1.SelectedIndexChanged
        ' Index 0 sends "1". A failed call leaves the picture and states(3, 1) unchanged while the
        ' list keeps its new selection.
        If ST3_ListBox1.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(3, "1", "X", "X", "X", "X")
            If return_value = 1 Then
                p3_1.Image = My.Resources.LAMP_WHITE_ON_36x34
                states(3, 1) = 1
            End If
        End If
        If ST3_ListBox1.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(3, "2", "X", "X", "X", "X")
            If return_value = 1 Then
                p3_1.Image = My.Resources.LAMP_WHITE_ON_36x34
                states(3, 1) = 2
            End If
        End If
        If ST3_ListBox1.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(3, "3", "X", "X", "X", "X")
            If return_value = 1 Then
                p3_1.Image = My.Resources.LAMP_WHITE_ON_36x34
                ' For example, the third entry sends "3" in the first slot and stores 3 in
                ' states(3, 1).
                states(3, 1) = 3
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the reset for station 3, position 2. It follows the station 2 reset with the first
    ''' argument changed to 3.
    ''' </summary>
    Private Sub S3_T2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S3_T2.Click
        return_value = SetDeviceStatus(3, "X", "0", "X", "X", "X")
        If return_value = 1 Then
            ' Reached only when the device returned 1. A refused reset keeps the lit picture and
            ' the list entry.
            p3_2.Image = My.Resources.LAMP_EMPTY_36x34
            ST3_ListBox2.SelectedIndex = -1
            ' Writing 0 here matches the empty picture set above. Both change only on success.
            states(3, 2) = 0
        End If
    End Sub

    ''' <summary>
    ''' Maps ST3_ListBox2 index 0, 1 or 2 to code "1", "2" or "3" in the second slot, and shows the
    ''' blue picture on success.
    ''' </summary>
    Private Sub ST3_ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST3_ListBox2.SelectedIndexChanged
        If ST3_ListBox2.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(3, "X", "1", "X", "X", "X")
            If return_value = 1 Then
                p3_2.Image = My.Resources.LAMP_BLUE_ON_36x34
                states(3, 2) = 1
            End If
        End If
        If ST3_ListBox2.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(3, "X", "2", "X", "X", "X")
            If return_value = 1 Then
                p3_2.Image = My.Resources.LAMP_BLUE_ON_36x34
                ' For example, index 1 sends "2" and stores states(3, 2) = 2.
                states(3, 2) = 2
            End If
        End If
        If ST3_ListBox2.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(3, "X", "3", "X", "X", "X")
            If return_value = 1 Then
                p3_2.Image = My.Resources.LAMP_BLUE_ON_36x34
                states(3, 2) = 3
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the reset for station 3, position 3, with "0" in the third slot.
    ''' </summary>
    Private Sub S3_T3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S3_T3.Click
        return_value = SetDeviceStatus(3, "X", "X", "0", "X", "X")
        If return_value = 1 Then
            p3_3.Image = My.Resources.LAMP_EMPTY_36x34
            ' Setting -1 raises the list handler at most once. Because that handler checks only 0,
            ' 1 and 2, the reset stays a single device call.
            ST3_ListBox3.SelectedIndex = -1
            states(3, 3) = 0
        End If
    End Sub

    ''' <summary>
    ''' Index 0, 1 or 2 sends "1", "2" or "3" in the third slot of station 3. The green picture is
    ''' set for every mode.
    ''' </summary>
    Private Sub ST3_ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST3_ListBox3.SelectedIndexChanged
        If ST3_ListBox3.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(3, "X", "X", "1", "X", "X")
            If return_value = 1 Then
                p3_3.Image = My.Resources.LAMP_GREEN_ON_36x34
                states(3, 3) = 1
            End If
        End If
        If ST3_ListBox3.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(3, "X", "X", "2", "X", "X")
            If return_value = 1 Then
                p3_3.Image = My.Resources.LAMP_GREEN_ON_36x34
                states(3, 3) = 2
            End If
        End If
        If ST3_ListBox3.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(3, "X", "X", "3", "X", "X")
            If return_value = 1 Then
                p3_3.Image = My.Resources.LAMP_GREEN_ON_36x34
                ' This is the highest mode for position 3. After a success, states(3, 3) = 3.
                states(3, 3) = 3
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the reset for station 3, position 4, with "0" in the fourth slot.
    ''' </summary>
    Private Sub S3_T4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S3_T4.Click
        return_value = SetDeviceStatus(3, "X", "X", "X", "0", "X")
        If return_value = 1 Then
            p3_4.Image = My.Resources.LAMP_EMPTY_36x34
            ST3_ListBox4.SelectedIndex = -1
            ' The reset value 0 lies outside the 1 to 3 range that the list handler writes, so 0
            ' always means this reset succeeded last.
            states(3, 4) = 0
        End If

    End Sub
    ''' <summary>
    ''' Maps ST3_ListBox4 indexes to codes "1" to "3" in the fourth slot. The yellow picture is
    ''' shown on success.
    ''' </summary>
    Private Sub ST3_ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST3_ListBox4.SelectedIndexChanged
        If ST3_ListBox4.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(3, "X", "X", "X", "1", "X")
            If return_value = 1 Then
                p3_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
                states(3, 4) = 1
            End If
        End If
        If ST3_ListBox4.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(3, "X", "X", "X", "2", "X")
            If return_value = 1 Then
                p3_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
                ' For example, the second entry sends "2" and, if the device returns 1, stores
                ' states(3, 4) = 2.
                states(3, 4) = 2
            End If
        End If
        If ST3_ListBox4.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(3, "X", "X", "X", "3", "X")
            If return_value = 1 Then
                p3_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
                states(3, 4) = 3
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the reset for station 3, position 5, with "0" in the last slot.
    ''' </summary>
    Private Sub S3_T5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S3_T5.Click
        return_value = SetDeviceStatus(3, "X", "X", "X", "X", "0")
        If return_value = 1 Then
            p3_5.Image = My.Resources.LAMP_EMPTY_36x34
            ST3_ListBox5.SelectedIndex = -1
            ' This is the last step of the reset. On any result other than 1, none of these three
            ' updates happen.
            states(3, 5) = 0
        End If
    End Sub
    ''' <summary>
    ''' Maps ST3_ListBox5 indexes 0 to 2 to codes "1" to "3" in the fifth slot. The red picture is
    ''' shown on success.
    ''' </summary>
    Private Sub ST3_ListBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST3_ListBox5.SelectedIndexChanged
        If ST3_ListBox5.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(3, "X", "X", "X", "X", "1")
            If return_value = 1 Then
                p3_5.Image = My.Resources.LAMP_RED_ON_36x34
                states(3, 5) = 1
            End If
        End If
        If ST3_ListBox5.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(3, "X", "X", "X", "X", "2")
            If return_value = 1 Then
                p3_5.Image = My.Resources.LAMP_RED_ON_36x34
                states(3, 5) = 2
            End If
        End If
        If ST3_ListBox5.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(3, "X", "X", "X", "X", "3")
            If return_value = 1 Then
                p3_5.Image = My.Resources.LAMP_RED_ON_36x34
                ' This ends station 3. States row 3 now covers all five positions.
                states(3, 5) = 3
            End If
        End If
    End Sub


    ''' <summary>
    ''' Station 4 handlers differ from station 3 only in the first argument and the states row they
    ''' write.
    ''' </summary>
    Private Sub S4_T1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S4_T1.Click
        ' Station 4 reset for position 1. The first argument is 4 and "0" goes in the first slot.
        return_value = SetDeviceStatus(4, "0", "X", "X", "X", "X")
        If return_value = 1 Then
            p4_1.Image = My.Resources.LAMP_EMPTY_36x34
            ST4_ListBox1.SelectedIndex = -1
            ' Row 4 of states is written here, so the station number and the states row agree, as
            ' they do for stations 2 and 3.
            states(4, 1) = 0
        End If
    End Sub

    ''' <summary>
    ''' The mapping is the same as for every other list: index 0, 1 or 2 sends "1", "2" or "3" and
    ''' stores that number.
    ''' </summary>
    Private Sub ST4_ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST4_ListBox1.SelectedIndexChanged
        If ST4_ListBox1.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(4, "1", "X", "X", "X", "X")
            If return_value = 1 Then
                p4_1.Image = My.Resources.LAMP_WHITE_ON_36x34
                ' Index 0 stores 1. A refused call leaves states(4, 1) and the picture as they
                ' were.
                states(4, 1) = 1
            End If
        End If
        If ST4_ListBox1.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(4, "2", "X", "X", "X", "X")
            If return_value = 1 Then
                p4_1.Image = My.Resources.LAMP_WHITE_ON_36x34
                states(4, 1) = 2
            End If
        End If
        If ST4_ListBox1.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(4, "3", "X", "X", "X", "X")
            If return_value = 1 Then
                p4_1.Image = My.Resources.LAMP_WHITE_ON_36x34
                states(4, 1) = 3
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the reset for station 4, position 2. The order is the same: device call first,
    ''' screen and states only on a return of 1.
    ''' </summary>
    Private Sub S4_T2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S4_T2.Click
        return_value = SetDeviceStatus(4, "X", "0", "X", "X", "X")
        If return_value = 1 Then
            p4_2.Image = My.Resources.LAMP_EMPTY_36x34
            ST4_ListBox2.SelectedIndex = -1
            states(4, 2) = 0
        End If
    End Sub

    ''' <summary>
    ''' Maps ST4_ListBox2 index 0, 1 or 2 to code "1", "2" or "3" in the second slot. The blue
    ''' picture is used for every mode.
    ''' </summary>
    Private Sub ST4_ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST4_ListBox2.SelectedIndexChanged
        If ST4_ListBox2.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(4, "X", "1", "X", "X", "X")
            If return_value = 1 Then
                p4_2.Image = My.Resources.LAMP_BLUE_ON_36x34
                states(4, 2) = 1
            End If
        End If
        If ST4_ListBox2.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(4, "X", "2", "X", "X", "X")
            If return_value = 1 Then
                p4_2.Image = My.Resources.LAMP_BLUE_ON_36x34
                states(4, 2) = 2
            End If
        End If
        If ST4_ListBox2.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(4, "X", "3", "X", "X", "X")
            If return_value = 1 Then
                p4_2.Image = My.Resources.LAMP_BLUE_ON_36x34
                ' For example, the third entry sends "3" and, on success, stores states(4, 2) = 3.
                states(4, 2) = 3
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the reset for station 4, position 3, with "0" in the third slot.
    ''' </summary>
    Private Sub S4_T3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S4_T3.Click
        return_value = SetDeviceStatus(4, "X", "X", "0", "X", "X")
        If return_value = 1 Then
            p4_3.Image = My.Resources.LAMP_EMPTY_36x34
            ST4_ListBox3.SelectedIndex = -1
            states(4, 3) = 0
        End If
    End Sub

    ''' <summary>
    ''' Maps ST4_ListBox3 indexes to codes in the third slot. The green picture is shown on success.
    ''' </summary>
    Private Sub ST4_ListBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST4_ListBox3.SelectedIndexChanged
        If ST4_ListBox3.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(4, "X", "X", "1", "X", "X")
            If return_value = 1 Then
                p4_3.Image = My.Resources.LAMP_GREEN_ON_36x34
                states(4, 3) = 1
            End If
        End If
        If ST4_ListBox3.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(4, "X", "X", "2", "X", "X")
            If return_value = 1 Then
                p4_3.Image = My.Resources.LAMP_GREEN_ON_36x34
                ' Stored as 2 only after the device returned 1 for code "2".
                states(4, 3) = 2
            End If
        End If
        If ST4_ListBox3.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(4, "X", "X", "3", "X", "X")
            If return_value = 1 Then
                p4_3.Image = My.Resources.LAMP_GREEN_ON_36x34
                states(4, 3) = 3
            End If
        End If

    End Sub

    ''' <summary>
    ''' This is the reset for station 4, position 4, with "0" in the fourth slot.
    ''' </summary>
    Private Sub S4_T4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S4_T4.Click
        return_value = SetDeviceStatus(4, "X", "X", "X", "0", "X")
        If return_value = 1 Then
            p4_4.Image = My.Resources.LAMP_EMPTY_36x34
            ST4_ListBox4.SelectedIndex = -1
            states(4, 4) = 0
        End If

    End Sub
    ''' <summary>
    ''' Maps ST4_ListBox4 indexes to codes in the fourth slot. The yellow picture is shown on
    ''' success.
    ''' </summary>
    Private Sub ST4_ListBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ST4_ListBox4.SelectedIndexChanged
        If ST4_ListBox4.SelectedIndex = 0 Then
            return_value = SetDeviceStatus(4, "X", "X", "X", "1", "X")
            If return_value = 1 Then
                p4_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
                states(4, 4) = 1
            End If
        End If
        If ST4_ListBox4.SelectedIndex = 1 Then
            return_value = SetDeviceStatus(4, "X", "X", "X", "2", "X")
            If return_value = 1 Then
                p4_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
                states(4, 4) = 2
            End If
        End If
        If ST4_ListBox4.SelectedIndex = 2 Then
            return_value = SetDeviceStatus(4, "X", "X", "X", "3", "X")
            If return_value = 1 Then
                p4_4.Image = My.Resources.LAMP_YELLOW_ON_36x34
                ' Index 2 sends "3" and stores 3. An index of -1 from a reset reaches none of
                ' these checks.
                states(4, 4) = 3
            End If
        End If

    End Sub

    ''' <summary>
    ''' Reset for station 4, position 5. On success it clears the picture and the stored state, like
    ''' every other reset.
    ''' </summary>
    Private Sub S4_T5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles S4_T5.Click
        ' The last string slot carries "0", so only position 5 of station 4 is addressed.
        return_value = SetDeviceStatus(4, "X", "X", "X", "X", "0")
        If return_value = 1 Then
            p4_5.Image = My.Resources.LAMP_EMPTY_36x34
            ' This raises the ST4_ListBox5 change handler only if an entry was selected before the
            ' reset.
            ST4_ListBox5.SelectedIndex = -1
            ' After a successful reset this cell holds 0, the same reset value used for every lamp
            ' in this file.
            states(4, 5) = 0
        End If
    End Sub

#End Region

End Class
