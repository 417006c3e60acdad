' Info dialog that shows the program's file version and the date its executable was last written,
' and opens a mail link or a website through the shell when its pictures are clicked. The web
' picture and the logo share one helper, so both report a failure with the same message box. The
' close picture and the Escape key both close the form.
Imports System.IO

Public Class frmInfo

    Private Const GARNELIA_WEBSITE As String = "http://www.vendor.example"
    Private Const GARNELIA_MAIL As String = "mailto:info@vendor.example"

    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strFilename As String = My.Application.Info.AssemblyName
        Dim dtBuild As Date
        Dim versionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(Application.ExecutablePath)
        Dim strPath As String = My.Application.Info.DirectoryPath

        ' Appends a backslash only when one is missing, so "C:\App" becomes "C:\App\" before the
        ' file name is joined.
        If Not strPath.Substring(strPath.Length - 1) = "\" Then
            strPath = strPath & "\"
        End If

        ' The date shown is the last write time of the executable, found as the assembly name plus
        ' ".exe" in the application folder.
        dtBuild = File.GetLastWriteTime(strPath & strFilename & ".exe")

        ' The "d" format gives the current culture's short date pattern.
        Me.lblVersion.Text = "Version " & versionInfo.FileVersion & " (" & dtBuild.ToString("d") & ")"
    End Sub

    Private Sub picGarneliaMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGarneliaMail.Click
        Try
            ' Process.Start hands the mailto URI to the shell's default handler. Any exception
            ' becomes a warning box instead of propagating.
            Process.Start(GARNELIA_MAIL)
        Catch ex As Exception
            MsgBox("The e-mail link " & GARNELIA_MAIL & " could not be opened!" & vbCrLf & "Please write via your e-mail program.", vbExclamation)
        End Try
    End Sub

    Private Sub picGarneliaWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGarneliaWeb.Click
        OpenGarneliaWeb()
    End Sub

    Private Sub OpenGarneliaWeb()
        Try
            Process.Start(GARNELIA_WEBSITE)
        Catch ex As Exception
            MsgBox("The website " & GARNELIA_WEBSITE & " could not be opened!" & vbCrLf & "Please enter the website via your web browser.", vbExclamation)
        End Try

    End Sub

    Private Sub picGarneliaLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGarneliaLogo.Click
        OpenGarneliaWeb()
    End Sub

    Private Sub picClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picClose.Click
        Me.Close()
    End Sub

    Private Sub frmInfo_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Escape gives the same result as clicking the close picture.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
End Class
