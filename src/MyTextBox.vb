' Provides a TextBox that turns on the shared G_InputPanel while it has focus and restores the
' panel's earlier state when focus leaves. On focus it also empties the box if it still shows
' DefaultText, and while typing it capitalizes the first letter of each word. G_InputPanel must be
' assigned before any instance gets focus.
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class MyTextBox
    Inherits TextBox

    Public Event MyValidating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    Private _InputPanelState As Boolean

    Private _DefaultText As String = ""
    Public Property DefaultText() As String
        Get
            Return _DefaultText
        End Get
        Set(ByVal value As String)
            _DefaultText = value
        End Set
    End Property

    Private _ClearDefaultText As Boolean = False
    Private _OldText As String = ""

    Private Sub MyTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        _InputPanelState = G_InputPanel.Enabled
        G_InputPanel.Enabled = True
        If Not (DefaultText Is Nothing) Then
            If Me.Text = DefaultText Then
                Me.Text = ""
            End If
        End If
    End Sub


    Private Sub MyTextBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Letter key codes equal the uppercase ASCII codes, so only A to Z go on.
        If e.KeyCode < Asc("A") OrElse e.KeyCode > Asc("Z") Then
            Return
        End If

        Dim data() As Char = Me.Text.ToCharArray()
        ' On KeyUp the caret sits after the typed character, at data(pos - 1).
        Dim pos As Integer = Me.SelectionStart

        'Upper first letter of each word
        If pos > 1 AndAlso data(pos - 2) = " "c Then
            data(pos - 1) = Char.ToUpper(data(pos - 1))
            Me.Text = New String(data)
            Me.SelectionStart = pos
        End If
        ' Capitalizes the first character in the box.
        If pos = 1 Then
            data(0) = Char.ToUpper(data(0))
            Me.Text = New String(data)
            Me.SelectionStart = pos
        End If
    End Sub

    Private Sub MyTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        G_InputPanel.Enabled = _InputPanelState
    End Sub


End Class
