' Declares the designer half of a Windows Forms window: the constructor calls InitializeComponent
' to build the controls, and Dispose releases the components container before handing off to the
' base form. The control fields are declared WithEvents so that handlers elsewhere in the class
' can bind to them with Handles clauses. They mix labels, check boxes, combo boxes, radio buttons,
' buttons, plain text boxes and FocusedTBox.FocusedTexBox boxes. Three private fields at the end
' hold font state that the class's other members can share, and importing the FontFamily type lets
' its shared members be named without qualification.
Imports System.Drawing.FontFamily
Imports System.Drawing.Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form4
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field below is
    ''' Nothing and touching one would raise a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is released only on an explicit Dispose (disposing True), since during
            ' finalization other managed objects may already be gone; a Nothing container is
            ' simply skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call sits in Finally so the base form still frees its own resources and child
            ' controls even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class subscribe through Handles clauses, and assigning a
    ''' different control to one of these fields moves those handlers onto the new control.
    ''' </summary>
    Friend WithEvents HBoxC1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxS1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxU1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxI1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxB1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents RGBBoxC4 As System.Windows.Forms.TextBox
    Friend WithEvents ColorButton4a As System.Windows.Forms.Button
    Friend WithEvents ColorButton4b As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents IndexBoxC1 As System.Windows.Forms.TextBox
    Friend WithEvents TSizeBox1 As FocusedTBox.FocusedTexBox
    Friend WithEvents TextBoxC1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TextBoxB1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BringButtonC1 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents BringButtonD1 As System.Windows.Forms.Button
    Friend WithEvents TSizeBoxD1 As FocusedTBox.FocusedTexBox
    Friend WithEvents IndexBoxD1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents RGBBoxC5 As System.Windows.Forms.TextBox
    Friend WithEvents ColorButton5a As System.Windows.Forms.Button
    Friend WithEvents ColorButton5b As System.Windows.Forms.Button
    Friend WithEvents CheckBoxS5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxU5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxI5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxB5 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBoxD2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxD1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents WBoxD1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents YBoxD1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents XBoxD1 As FocusedTBox.FocusedTexBox
    Friend WithEvents HBoxD1 As FocusedTBox.FocusedTexBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonC1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonC2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents VSizBox1 As FocusedTBox.FocusedTexBox

    ''' <summary>
    ''' The array starts as Nothing, so any code that indexes it before it is assigned will fail.
    ''' </summary>
    Private fontfamilies() As System.Drawing.FontFamily 'To store font families.
    Private Font1 As Font 'Variable to store font type.  
    Private tSize1 As Integer 'Variable for numeric input of text size 
End Class
