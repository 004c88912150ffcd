''' <summary>
''' Closes itself at the first tick of Timer1, after switching the timer off.
''' </summary>
Public Class FrmPresenta

    Private Sub FrmPresenta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Close()
    End Sub
End Class
