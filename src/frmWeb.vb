''' <summary>
''' Captions the window "e-Payment " followed by lblChallan's text when it loads.
''' </summary>
Public Class frmWeb

    Private Sub frmWeb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "e-Payment " & lblChallan.Text
    End Sub
End Class
