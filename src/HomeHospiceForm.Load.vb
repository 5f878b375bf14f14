' Sets FormLoadChk to True when the form's Load event fires.
Partial Public Class HomeHospiceForm
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub HomeHospiceForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub
End Class
