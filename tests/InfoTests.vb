Imports System.IO
Imports System.Reflection
Imports Demo
Imports Xunit

Public Class InfoTests

    ''' <summary>Raises a control's event as Windows Forms does for a click or a released key.</summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {args})
    End Sub

    <Fact>
    Public Sub InfoShowsVersionAndBuildDateAndClosesOnEsc()
        ' Under the test host the version shown is the host's; the build date is still Demo.exe's.
        Dim demoExe As String = GetType(frmInfo).Assembly.Location
        Assert.Equal("2.2", FileVersionInfo.GetVersionInfo(demoExe).FileVersion)
        Dim info As New frmInfo()
        info.Show()
        Assert.Equal("Version " & FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion & " (" & File.GetLastWriteTime(demoExe).ToString("d") & ")",
                     info.lblVersion.Text)

        ' With no handler for mailto: the mail picture's Catch shows a box, answered here, and keeps
        ' the dialog open.
        Using ok = MessageBoxes.Answer(DialogResult.OK)
            Raise(info.picGarneliaMail, "OnClick", EventArgs.Empty)
        End Using
        Assert.False(info.IsDisposed)

        Raise(info, "OnKeyUp", New KeyEventArgs(Keys.Escape))
        Assert.True(info.IsDisposed)
    End Sub

End Class
