' Shows the text present when the control is created as a gray placeholder that clears on focus
' and comes back whenever the box is left empty.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Classic_Player
Public Class TextBoxEffect
    Inherits TextBox

    Private Shared Instances As New List(Of WeakReference)()

    'Editable text
    Dim DefaultText As String

    Public Property PasswordEffect As Boolean
    Public Sub New()
        'Adding control in collection 
        SyncLock Instances
            Instances.Add(New WeakReference(Me))
        End SyncLock

        'Setting variables
        DefaultText = String.Empty
        Me.ForeColor = Color.DarkGray
        PasswordEffect = False
    End Sub

    Protected Overrides Sub OnCreateControl()
        ' Captured at creation, so Text set before then becomes the placeholder restored on
        ' LostFocus.
        DefaultText = Text
    End Sub

    Private Sub TextEditStarted(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.GotFocus
        Me.ForeColor = Color.Black
        ' Typed text that exactly matches the placeholder is cleared too.
        If Me.Text = DefaultText Then
            Me.Clear()
        End If
        ' Masking starts only on focus, so the placeholder itself stays readable.
        If PasswordEffect Then
            Me.PasswordChar = "•"c
        End If
    End Sub

    Private Sub TextEditEnded(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.LostFocus
        If Me.Text = String.Empty Then
            Me.PasswordChar = ""
            Me.ForeColor = Color.DarkGray
            Me.Text = DefaultText
        End If
    End Sub
End Class
End Namespace
