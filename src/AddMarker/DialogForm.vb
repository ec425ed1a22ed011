' A modal choice dialog whose three buttons each close the form with a different DialogResult (OK,
' Cancel or Abort), which the caller of ShowDialog can branch on.
Namespace AddMarker
Public Class DialogForm


    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.BackColor = Color.Gainsboro
    End Sub


    Private Sub ButtonX2_Click(sender As Object, e As EventArgs) Handles ButtonX2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ButtonX3_Click(sender As Object, e As EventArgs) Handles ButtonX3.Click
        Me.DialogResult = DialogResult.Abort
        Me.Close()
    End Sub


    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        Me.DialogResult = DialogResult.OK
        ' Only the OK path restores the default cursor; Cancel and Abort leave Cursor.Current
        ' unchanged.
        Cursor.Current = Cursors.Default
        Me.Close()
    End Sub


    Private Sub DialogForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
