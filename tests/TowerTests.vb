Imports System.Drawing
Imports Demo
Imports Xunit

' The forms and the towers' library are shared by the whole process.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the demo's main form against the towers' library, reading each tower's state back from the
''' library to check what the form showed and sent.
''' </summary>
Public Class TowerTests

    ''' <summary>
    ''' Indexed by tier number, so slot 0 is Nothing and LitLamps(3) is the lamp tier 3 shows when
    ''' lit; only the top-left pixel of each image is ever compared.
    ''' </summary>
    Private Shared ReadOnly LitLamps As Bitmap() = {Nothing,
        Global.Demo.My.Resources.Resources.LAMP_WHITE_ON_36x34, Global.Demo.My.Resources.Resources.LAMP_BLUE_ON_36x34,
        Global.Demo.My.Resources.Resources.LAMP_GREEN_ON_36x34, Global.Demo.My.Resources.Resources.LAMP_YELLOW_ON_36x34,
        Global.Demo.My.Resources.Resources.LAMP_RED_ON_36x34}
    Private Shared ReadOnly EmptyLamp As Bitmap = Global.Demo.My.Resources.Resources.LAMP_EMPTY_36x34

    ''' <summary>
    ''' The device count goes into the process environment before the form is built and the search
    ''' button clicked, so the search run inside PerformClick sees it; the variable stays set for
    ''' every later test in the process.
    ''' </summary>
    Private Shared Function Searched(ByVal devices As Integer) As frmMain
        Environment.SetEnvironmentVariable("SLMA_DEVICES", CStr(devices))
        Dim form As New frmMain()
        form.Show()
        form.btn_list.PerformClick()
        Return form
    End Function

    Private Shared Function Find(ByVal form As frmMain, ByVal name As String) As Control
        ' Searches nested containers too and takes the first match; a name with no match throws
        ' instead of returning Nothing.
        Return form.Controls.Find(name, True)(0)
    End Function

    Private Shared Function Colour(ByVal image As Image) As Color
        ' Compares images by their top-left pixel only, so two images sharing that corner colour
        ' count as equal.
        Return CType(image, Bitmap).GetPixel(0, 0)
    End Function

    Private Shared Function Lamp(ByVal form As frmMain, ByVal tower As Integer, ByVal tier As Integer) As Color
        ' Lamp boxes are named by tower and tier, so tower 2, tier 3 is found as "p2_3".
        Return Colour(CType(Find(form, "p" & tower & "_" & tier), PictureBox).Image)
    End Function

    Private Shared Function TierState(ByVal tower As Integer, ByVal tier As Integer) As Char
        ' Six slots, 0 to 5, so a tier number indexes its state directly; slot 0 stays unused, and
        ' the read must return 1 before any slot is trusted.
        Dim tiers(5) As Char
        Assert.Equal(1, dll_comm.GetDeviceStatus(tower, tiers(1), tiers(2), tiers(3), tiers(4), tiers(5)))
        Return tiers(tier)
    End Function

    <Fact>
    Public Sub MainWindowOpensWithFourDisabledTowerPanels()
        ' Uses the project's default frmMain instance rather than a new one, and closes it when
        ' done.
        Dim form As frmMain = Global.Demo.My.MyProject.Forms.frmMain
        form.Show()
        Assert.Equal("USB Terminal Element Demo", form.Text)
        For tower = 1 To 4
            Dim panel As Control = Find(form, "ST" & tower)
            Assert.Equal("Signal Tower " & tower, panel.Text)
            Assert.False(panel.Enabled)
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub SearchListsTheTowersFoundAndEnablesOnlyTheirPanels()
        Using form = Searched(2)
            For tower = 1 To 2
                Dim typeCode, batchCode, serialCode, location As Integer
                dll_comm.GetDeviceSerial(tower, typeCode, batchCode, serialCode)
                dll_comm.GetDeviceLocation(tower, location)
                Assert.Contains("Device ID:" & tower & vbCrLf & "Serial ID:" & typeCode & "-" & batchCode & "-" & serialCode & vbCrLf &
                                "Location ID:" & location & vbCrLf, form.txt_list.Text)
            Next
            Assert.StartsWith("2 USB Terminal Element found.", form.txt_list.Text)
            Assert.EndsWith("... ready!", form.txt_list.Text)
            Assert.Equal({True, True, False, False}, {form.ST1.Enabled, form.ST2.Enabled, form.ST3.Enabled, form.ST4.Enabled})

            ' Tower 1 misses its status read: Retry searches again, and only that search stands.
            Assert.Equal(1, dll_comm.SetDeviceStatus(1, "2"c, "X"c, "X"c, "X"c, "X"c))
            Environment.SetEnvironmentVariable("SLMA_NO_ANSWER", "1")
            Using retry = MessageBoxes.Answer(DialogResult.Retry)
                form.btn_list.PerformClick()
                ' A stopped timer shows the Retry box did appear and was answered before
                ' PerformClick returned.
                Assert.False(retry.Enabled)
            End Using
            ' Splitting into exactly two parts means "Device ID:1" occurs once, so the failed
            ' search's listing did not stay alongside the retried one.
            Assert.Equal(2, Split(form.txt_list.Text, "Device ID:1").Length)
            Assert.EndsWith("... ready!", form.txt_list.Text)
            ' After the retried search, tier 1 of tower 1 shows its lit white lamp, matching the
            ' "2" stored for that tier.
            Assert.Equal(Colour(LitLamps(1)), Lamp(form, 1, 1))

            Environment.SetEnvironmentVariable("SLMA_DEVICES", "0")
            form.btn_list.PerformClick()
            Assert.StartsWith("No USB Terminal Element found.", form.txt_list.Text)
            Assert.DoesNotContain("ready", form.txt_list.Text)
            Assert.Equal({False, False, False, False}, {form.ST1.Enabled, form.ST2.Enabled, form.ST3.Enabled, form.ST4.Enabled})
        End Using
    End Sub

    <Fact>
    Public Sub SearchShowsTheStateATowerAlreadyHolds()
        Environment.SetEnvironmentVariable("SLMA_DEVICES", "2")
        ' The library's devices are set up before the status is stored, and the status is stored
        ' before the search, so the search reads a state it did not set itself.
        dll_comm.SetUsbDevice()
        Assert.Equal(1, dll_comm.SetDeviceStatus(2, "X"c, "X"c, "3"c, "X"c, "0"c))
        Using form = Searched(2)
            ' A stored "3" appears as list index 2 and as 3 in states, while tier 5's stored "0"
            ' leaves no selection and an empty lamp.
            Assert.Equal(2, form.ST2_ListBox3.SelectedIndex)
            Assert.Equal(3, form.states(2, 3))
            Assert.Equal(Colour(LitLamps(3)), Lamp(form, 2, 3))
            Assert.Equal(-1, form.ST2_ListBox5.SelectedIndex)
            Assert.Equal(Colour(EmptyLamp), Lamp(form, 2, 5))
        End Using
    End Sub

    ''' <summary>Each tower's and tier's handler is separate code, spread over three frmMain files.</summary>
    <Fact>
    Public Sub ChoosingAModeReachesTheTowerOnEveryTowerAndTier()
        Using form = Searched(4)
            For tower = 1 To 4
                For tier = 1 To 5
                    Dim list = CType(Find(form, "ST" & tower & "_ListBox" & tier), ListBox)
                    ' List index n stands for mode n + 1, so choosing index 2 must leave "3" in
                    ' the library and 3 in states.
                    For index = 0 To 2
                        list.SelectedIndex = index
                        Assert.Equal(CStr(index + 1), CStr(TierState(tower, tier)))
                        Assert.Equal(index + 1, form.states(tower, tier))
                        Assert.Equal(Colour(LitLamps(tier)), Lamp(form, tower, tier))
                    Next
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OffClearsTheTierOnEveryTowerAndTier()
        Using form = Searched(4)
            For tower = 1 To 4
                For tier = 1 To 5
                    Dim list = CType(Find(form, "ST" & tower & "_ListBox" & tier), ListBox)
                    ' The tier is put into mode 2 first, so the Off button below has a lit tier to
                    ' clear.
                    list.SelectedIndex = 1
                    CType(Find(form, "S" & tower & "_T" & tier), Button).PerformClick()
                    Assert.Equal("0"c, TierState(tower, tier))
                    Assert.Equal(-1, list.SelectedIndex)
                    Assert.Equal(0, form.states(tower, tier))
                    Assert.Equal(Colour(EmptyLamp), Lamp(form, tower, tier))
                Next
            Next
        End Using
    End Sub

    ''' <summary>Those three frmMain files each write the failure branch in their own way.</summary>
    <Fact>
    Public Sub WithNoTowerAnsweringAChosenModeChangesNothing()
        Using form = Searched(0)
            ' Each pair is a tower and a tier; with no towers found, choosing the first mode must
            ' leave states at 0 and the lamp empty.
            For Each place In {New Integer() {1, 1}, New Integer() {2, 2}, New Integer() {4, 5}}
                CType(Find(form, "ST" & place(0) & "_ListBox" & place(1)), ListBox).SelectedIndex = 0
                Assert.Equal(0, form.states(place(0), place(1)))
                Assert.Equal(Colour(EmptyLamp), Lamp(form, place(0), place(1)))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub FirmwareShowsTheVersionEachTowerReports()
        Using form = Searched(4)
            For tower = 1 To 4
                Dim major, minor, build As Integer
                Assert.Equal(1, dll_comm.GetFirmwareVersion(tower, major, minor, build))
                ' Button n shows its firmware text in the label one number higher, so Button1
                ' fills Label2.
                CType(Find(form, "Button" & tower), Button).PerformClick()
                Assert.Equal("Version: " & major & "." & minor & "." & build, Find(form, "Label" & (tower + 1)).Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub LibVersionComesFromTheLibrary()
        Dim major, minor As Integer
        Assert.Equal(1, dll_comm.GetLibVersion(major, minor))
        ' Major and minor are joined with a dot, so 1 and 0 read "1.0".
        Assert.Equal("1.0", major & "." & minor)
    End Sub

End Class
