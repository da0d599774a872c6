' Defines the launcher's main form: the constructor builds its controls and Dispose tears them
' down, with labels, a rich text box and three timers held as WithEvents fields. The form also
' holds mouse and drag fields, two process handles and a version string, and it binds a native
' routine that rewrites a byte buffer in place.
Imports System.Security
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ui_main
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only when Dispose is called explicitly, not from a
            ' finalizer, and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base form is always disposed, even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents graphicsmain_pesid As System.Windows.Forms.Label
    Friend WithEvents mbtn_awaykit As System.Windows.Forms.Label
    Friend WithEvents mbtn_requesttheme As System.Windows.Forms.Label
    Friend WithEvents mbtn_dtwa As System.Windows.Forms.Label
    Friend WithEvents labeldateinfo As System.Windows.Forms.Label
    Friend WithEvents rtb As System.Windows.Forms.RichTextBox
    Friend WithEvents sisahari As System.Windows.Forms.Label
    Friend WithEvents fadingout As System.Windows.Forms.Timer
    Friend WithEvents timechange As System.Windows.Forms.Timer
    Friend WithEvents fadingin As System.Windows.Forms.Timer
    Friend WithEvents mbtn_howtos As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label

    Dim drag As Boolean
    Dim mousex As Integer
    Dim mousey As Integer
    Dim proce As Process
    Dim proce2 As Process
    ''' <summary>
    ''' This Cdecl export is loaded through a relative path, and byte arrays are pinned when passed,
    ''' so the native code changes the caller's array directly; length must not exceed buf.Length.
    ''' </summary>
    <DllImport("PESIDLAUNCHER\decrypt.dll", EntryPoint:="_decrypt", CallingConvention:=CallingConvention.Cdecl)> _
    Public Shared Sub _decrypt(buf As Byte(), length As Integer)
    End Sub
    ''' <summary>
    ''' Assigned when the form is constructed, before InitializeComponent runs.
    ''' </summary>
    Private currentver As String = "8.1"

End Class
