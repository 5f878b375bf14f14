<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmJd_ib
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lvIB = New System.Windows.Forms.ListView()
        Me.colChart = New System.Windows.Forms.ColumnHeader()
        Me.colSuname = New System.Windows.Forms.ColumnHeader()
        Me.colYuhyung = New System.Windows.Forms.ColumnHeader()
        Me.colJinchal = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'lvIB
        '
        Me.lvIB.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colChart, Me.colSuname, Me.colYuhyung, Me.colJinchal})
        Me.lvIB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvIB.FullRowSelect = True
        Me.lvIB.MultiSelect = False
        Me.lvIB.Name = "lvIB"
        Me.lvIB.View = System.Windows.Forms.View.Details
        Me.colChart.Text = "차트번호"
        Me.colChart.Width = 90
        Me.colSuname.Text = "수진자명"
        Me.colSuname.Width = 120
        Me.colYuhyung.Text = "유형"
        Me.colJinchal.Text = "진찰실"
        '
        'frmJd_ib
        '
        Me.ClientSize = New System.Drawing.Size(760, 360)
        Me.Controls.Add(Me.lvIB)
        Me.Name = "frmJd_ib"
        Me.Text = "입원환자"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lvIB As System.Windows.Forms.ListView
    Friend WithEvents colChart As System.Windows.Forms.ColumnHeader
    Friend WithEvents colSuname As System.Windows.Forms.ColumnHeader
    Friend WithEvents colYuhyung As System.Windows.Forms.ColumnHeader
    Friend WithEvents colJinchal As System.Windows.Forms.ColumnHeader
End Class
