' Declares the main form's controls, list boxes grouped by ST prefix plus labels and buttons,
' along with public integer fields that other code in the class can read and write. The
' constructor builds the controls, and Dispose releases the components container before the base
' form cleans up.
Imports System.Runtime.InteropServices.Marshal
Imports ICP_DAS.M2K
Imports System.Timers

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ST2_ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ST2_ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents ST2_ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ST3_ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ST3_ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ST3_ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ST3_ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents ST3_ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ST4_ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ST4_ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ST4_ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ST4_ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents ST4_ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button

    ''' <summary>
    ''' VB array bounds are upper indices, so this is a 6 by 6 grid indexed 0 through 5 in each
    ''' dimension, with every cell starting at zero.
    ''' </summary>
    Public states(5, 5) As Integer

    Public device_number As Integer
    Public return_value As Integer

    ''' <summary>
    ''' The WithEvents control fields stay Nothing until InitializeComponent assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose, not from finalization, and
            ' only when it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
