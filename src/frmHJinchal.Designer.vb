<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmHJinchal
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
        Me.pnlTop = New System.Windows.Forms.Panel()
        Me.lblYmd = New System.Windows.Forms.Label()
        Me.dtpYmd = New System.Windows.Forms.DateTimePicker()
        Me.lblSaup = New System.Windows.Forms.Label()
        Me.cmbSaup = New System.Windows.Forms.ComboBox()
        Me.lblJinchal = New System.Windows.Forms.Label()
        Me.cmbJinchal = New System.Windows.Forms.ComboBox()
        Me.grpPatient = New System.Windows.Forms.GroupBox()
        Me.lblPatient = New System.Windows.Forms.Label()
        Me.lblMisu = New System.Windows.Forms.Label()
        Me.btnWj = New System.Windows.Forms.Button()
        Me.btnHospice = New System.Windows.Forms.Button()
        Me.btnNurse = New System.Windows.Forms.Button()
        Me.pnlIB = New System.Windows.Forms.Panel()
        Me.pnlTop.SuspendLayout()
        Me.grpPatient.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlTop
        '
        Me.pnlTop.Controls.Add(Me.lblYmd)
        Me.pnlTop.Controls.Add(Me.dtpYmd)
        Me.pnlTop.Controls.Add(Me.lblSaup)
        Me.pnlTop.Controls.Add(Me.cmbSaup)
        Me.pnlTop.Controls.Add(Me.lblJinchal)
        Me.pnlTop.Controls.Add(Me.cmbJinchal)
        Me.pnlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTop.Name = "pnlTop"
        Me.pnlTop.Size = New System.Drawing.Size(760, 36)
        '
        'lblYmd
        '
        Me.lblYmd.Location = New System.Drawing.Point(8, 10)
        Me.lblYmd.Name = "lblYmd"
        Me.lblYmd.Size = New System.Drawing.Size(50, 18)
        Me.lblYmd.Text = "진료일"
        '
        'dtpYmd
        '
        Me.dtpYmd.Enabled = False
        Me.dtpYmd.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dtpYmd.Location = New System.Drawing.Point(60, 7)
        Me.dtpYmd.Name = "dtpYmd"
        Me.dtpYmd.Size = New System.Drawing.Size(110, 21)
        '
        'lblSaup
        '
        Me.lblSaup.Location = New System.Drawing.Point(190, 10)
        Me.lblSaup.Name = "lblSaup"
        Me.lblSaup.Size = New System.Drawing.Size(50, 18)
        Me.lblSaup.Text = "사업자"
        '
        'cmbSaup
        '
        Me.cmbSaup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSaup.Location = New System.Drawing.Point(242, 7)
        Me.cmbSaup.Name = "cmbSaup"
        Me.cmbSaup.Size = New System.Drawing.Size(110, 21)
        '
        'lblJinchal
        '
        Me.lblJinchal.Location = New System.Drawing.Point(370, 10)
        Me.lblJinchal.Name = "lblJinchal"
        Me.lblJinchal.Size = New System.Drawing.Size(50, 18)
        Me.lblJinchal.Text = "진찰실"
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbJinchal.Location = New System.Drawing.Point(422, 7)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(140, 21)
        '
        'grpPatient
        '
        Me.grpPatient.Controls.Add(Me.lblPatient)
        Me.grpPatient.Controls.Add(Me.lblMisu)
        Me.grpPatient.Controls.Add(Me.btnWj)
        Me.grpPatient.Controls.Add(Me.btnHospice)
        Me.grpPatient.Controls.Add(Me.btnNurse)
        Me.grpPatient.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpPatient.Name = "grpPatient"
        Me.grpPatient.Size = New System.Drawing.Size(760, 84)
        Me.grpPatient.Text = "환자"
        '
        'lblPatient
        '
        Me.lblPatient.Location = New System.Drawing.Point(10, 20)
        Me.lblPatient.Name = "lblPatient"
        Me.lblPatient.Size = New System.Drawing.Size(500, 20)
        '
        'lblMisu
        '
        Me.lblMisu.Location = New System.Drawing.Point(520, 20)
        Me.lblMisu.Name = "lblMisu"
        Me.lblMisu.Size = New System.Drawing.Size(230, 20)
        '
        'btnWj
        '
        Me.btnWj.Location = New System.Drawing.Point(10, 46)
        Me.btnWj.Name = "btnWj"
        Me.btnWj.Size = New System.Drawing.Size(100, 28)
        Me.btnWj.Text = "인적사항"
        '
        'btnHospice
        '
        Me.btnHospice.Location = New System.Drawing.Point(116, 46)
        Me.btnHospice.Name = "btnHospice"
        Me.btnHospice.Size = New System.Drawing.Size(120, 28)
        Me.btnHospice.Text = "가정형호스피스"
        '
        'btnNurse
        '
        Me.btnNurse.Location = New System.Drawing.Point(242, 46)
        Me.btnNurse.Name = "btnNurse"
        Me.btnNurse.Size = New System.Drawing.Size(140, 28)
        Me.btnNurse.Text = "가정간호 면허번호"
        '
        'pnlIB
        '
        Me.pnlIB.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlIB.Name = "pnlIB"
        '
        'frmHJinchal
        '
        Me.ClientSize = New System.Drawing.Size(760, 480)
        Me.Controls.Add(Me.pnlIB)
        Me.Controls.Add(Me.grpPatient)
        Me.Controls.Add(Me.pnlTop)
        Me.Name = "frmHJinchal"
        Me.Text = "한방진료실"
        Me.pnlTop.ResumeLayout(False)
        Me.grpPatient.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlTop As System.Windows.Forms.Panel
    Friend WithEvents lblYmd As System.Windows.Forms.Label
    Friend WithEvents dtpYmd As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSaup As System.Windows.Forms.Label
    Friend WithEvents cmbSaup As System.Windows.Forms.ComboBox
    Friend WithEvents lblJinchal As System.Windows.Forms.Label
    Friend WithEvents cmbJinchal As System.Windows.Forms.ComboBox
    Friend WithEvents grpPatient As System.Windows.Forms.GroupBox
    Friend WithEvents lblPatient As System.Windows.Forms.Label
    Friend WithEvents lblMisu As System.Windows.Forms.Label
    Friend WithEvents btnWj As System.Windows.Forms.Button
    Friend WithEvents btnHospice As System.Windows.Forms.Button
    Friend WithEvents btnNurse As System.Windows.Forms.Button
    Friend WithEvents pnlIB As System.Windows.Forms.Panel
End Class
