' Stand-in for the outside FocusedTBox control library, which cannot be had: a TextBox with the
' four properties that the Properties window's designer sets.
Imports System.Drawing
Imports System.Windows.Forms

Namespace FocusedTBox

    Public Class FocusedTexBox
        Inherits TextBox

        Private LeaveColor As Color

        ''' <summary>Back colour while the box has the focus; Empty keeps the box's own.</summary>
        Public Property EnterFocusColor As Color = Color.Empty

        ''' <summary>When True, an empty box shows MandatoryColor once it loses the focus.</summary>
        Public Property Mandatory As Boolean = False

        Public Property MandatoryColor As Color = Color.Empty

        ''' <summary>When True, typed characters other than digits and control keys are refused.</summary>
        Public Property NumbersOnly As Boolean = False

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            LeaveColor = BackColor
            If Not EnterFocusColor.IsEmpty Then BackColor = EnterFocusColor
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            BackColor = LeaveColor
            If Mandatory AndAlso Text = "" AndAlso Not MandatoryColor.IsEmpty Then BackColor = MandatoryColor
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If NumbersOnly AndAlso Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

    End Class

End Namespace
