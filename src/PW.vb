''' <summary>
''' Asks for the admin password before an admin task. PWOK tells whether it was entered this time.
''' </summary>
Public Class PW
    Public PWAbfragetext As String
    Public PWOK As Boolean

    Private Sub PW_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then
            PWOK = False
            lblAbfrage.Text = PWAbfragetext
            tbPW.Clear()
            ActiveControl = tbPW
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        PWOK = ("ADMIN_PASSWORD_PLACEHOLDER" = tbPW.Text)
        Me.Close()
    End Sub
End Class
