''' <summary>
''' Each label opens its rig's profit picture, and each rig button shows the same message.
''' </summary>
Public Class Form4


    ''' <summary>
    ''' Process.Start passes the URL to the shell, so it opens in the default browser.
    ''' </summary>
    Private Sub RedemptionLabel2_Click(sender As Object, e As EventArgs) Handles RedemptionLabel2.Click
        Process.Start("https://images.example/profit/rig1.png")
    End Sub

    Private Sub RedemptionLabel3_Click(sender As Object, e As EventArgs) Handles RedemptionLabel3.Click
        Process.Start("https://images.example/profit/rig2.png")
    End Sub

    Private Sub RedemptionLabel4_Click(sender As Object, e As EventArgs) Handles RedemptionLabel4.Click
        Process.Start("https://images.example/profit/rig3.png")
    End Sub

    ''' <summary>
    ''' The token box is not read, so this shows whatever was typed.
    ''' </summary>
    Private Sub RedemptionButton1_Click(sender As Object, e As EventArgs) Handles RedemptionButton1.Click
        MsgBox("Token incorrect or invalid")
    End Sub

    Private Sub RedemptionButton2_Click(sender As Object, e As EventArgs) Handles RedemptionButton2.Click
        MsgBox("Token incorrect or invalid")
    End Sub

    Private Sub RedemptionButton3_Click(sender As Object, e As EventArgs) Handles RedemptionButton3.Click
        MsgBox("Token incorrect or invalid")
    End Sub
End Class
