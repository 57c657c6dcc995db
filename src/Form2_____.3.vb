''' <summary>
''' A self-dismissing notice: loading the form starts Timer1, and the first tick closes it, so a
''' caller's ShowDialog returns without user action; any error during setup is swallowed.
''' </summary>
Public Class Form2_提示窗口
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Close()
    End Sub

    Private Sub Form2_提示窗口_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try

            Dim s As String = "3, 4,5"
            Dim temp As New Random
            Dim num As Integer = temp.Next(10)
            Dim arr() As String = s.Split(",")

            ' The notice closes itself after 500 ms.
            Timer1.Interval = 500
            Timer1.Enabled = True
        Catch ex As Exception

        End Try
    End Sub
End Class
