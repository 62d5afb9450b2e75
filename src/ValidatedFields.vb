Imports System.ComponentModel
Imports System.Text.RegularExpressions

''' <summary>
''' Flags a text box whose content breaks its rule when the user leaves it: the box turns
''' MistyRose until it is left again with a valid content.
''' </summary>
Public Class ValidatedFields
    Public Enum ValidationType
        Not_Null
        Only_Email
    End Enum

    ''' <summary>
    ''' Callers run this on every click, so the check is removed before it is attached again.
    ''' </summary>
    Public Shared Sub AssignValidation(textBox As TextBox, kind As ValidationType)
        If kind = ValidationType.Not_Null Then
            RemoveHandler textBox.Validating, AddressOf CheckNotNull
            AddHandler textBox.Validating, AddressOf CheckNotNull
        Else
            RemoveHandler textBox.Validating, AddressOf CheckEmail
            AddHandler textBox.Validating, AddressOf CheckEmail
        End If
    End Sub

    Private Shared Sub CheckNotNull(sender As Object, e As CancelEventArgs)
        Flag(sender, sender.Text.Trim() = "")
    End Sub

    Private Shared Sub CheckEmail(sender As Object, e As CancelEventArgs)
        Flag(sender, Not Regex.IsMatch(sender.Text, "^[^@\s]+@[^@\s]+\.[^@\s]+$"))
    End Sub

    Private Shared Sub Flag(textBox As TextBox, wrong As Boolean)
        textBox.BackColor = If(wrong, Color.MistyRose, SystemColors.Window)
    End Sub
End Class
