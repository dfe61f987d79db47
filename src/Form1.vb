' Holds the form's application settings and view-state fields, which are set when the form is
' constructed, and releases the designer's components when the form is disposed.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.IO.Compression

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public CompanyFolder As String = "BelteZo"

    Public AppFolder As String = "Time2D"

    Public AppTitle As String = "Time2D"
    Public AppVersion As String = "1.0.0b"
    Public AppCopyright As String = "2012 © BelteZo"
    ''' <summary>
    ''' AppDescription is built from AppTitle only once, when the field is initialised, so changing
    ''' AppTitle later leaves it unchanged.
    ''' </summary>
    Public AppDescription As String = AppTitle & " is a simple tool that you can use to document historical events with pictures, labels and RichText fields."

    Public eStart As Boolean = False

    Public pColor2 As Color = Color.Gray

    Public tNum As Integer = 512
    Public bNum As Integer = 512
    Public rNum As Integer = 512
    Public dNum1 As Integer = 512
    Public dNum2 As Integer = 512
    Public dNum3 As Integer = 512
    Public lNum As Integer = 512

    Public bSize As Integer = 10
    Public vSize As Integer = 2

    Public tWidth As Integer = 120

    Private mMediaWin As Boolean = False
    Private mMediaLeft As Boolean = True
    Private mPropertiesWin As Boolean = False

    Private PanStartPoint As New Point
    Private PanStartPoint2 As New Point
    Private PanStartPoint3 As New Point

    Private FileO As String = ""

    Private L0Color1 As Color = Color.LimeGreen

    ''' <summary>
    ''' InitializeComponent must run first so that any setup added after it sees the created
    ''' controls.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose always runs, even if disposing the
        ' components throws.
        Try
            ' The components are released only on an explicit Dispose call, when disposing is
            ' True, and only if the designer created them.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
