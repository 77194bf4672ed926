''' <summary>
''' Version window. It opens just above its owner, the main window, and Form1 moves it along when
''' the main window is dragged.
''' </summary>
Public Class info
    Private Sub info_Load(sender As Object, e As EventArgs) Handles Me.Load
        LblVersion.Text = My.Application.Info.ProductName & vbCrLf & "Version " & My.Application.Info.Version.ToString()
        Me.Location = New Point(Owner.Left, Owner.Top - Me.Height)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.Close()
    End Sub
End Class
