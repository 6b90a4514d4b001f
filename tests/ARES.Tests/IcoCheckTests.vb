''' <summary>
''' Job 5: Vyhledat is enabled only for an empty IČO or one whose check digit is right, and Název and
''' Obec are disabled while an IČO is typed.
''' </summary>
Public Class IcoCheckTests

    <Fact>
    Public Sub CheckDigitEnablesVyhledat()
        Using lForm As New frmARES
            lForm.txtICO.Text = "12345679"
            Assert.True(lForm.btnHledat.Enabled)
            Assert.False(lForm.txtNazev.Enabled)
            Assert.False(lForm.txtObec.Enabled)
            lForm.txtICO.Text = "12345678"
            Assert.False(lForm.btnHledat.Enabled)
            lForm.txtICO.Text = ""
            Assert.True(lForm.btnHledat.Enabled)
            Assert.True(lForm.txtNazev.Enabled)
        End Using
    End Sub

End Class
