''' <summary>
''' Modal text box for editing a company name: OK or Cancel sets DialogResult and closes, and the
''' caller reads TB_Firma.Text itself.
''' </summary>
Public Class Dialg_Firma_Edit

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Dialg_Firma_Edit_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Selects the prefilled text so that typing replaces it.
        TB_Firma.SelectAll()
    End Sub
End Class
