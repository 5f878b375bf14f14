<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class wjForm
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(wjForm))
        Me.pnlBack = New DevExpress.XtraEditors.PanelControl()
        Me.Meboholist = New DevExpress.XtraEditors.MemoEdit()
        Me.txtJName = New DevExpress.XtraEditors.TextEdit()
        Me.txtJsuga = New DevExpress.XtraEditors.TextEdit()
        Me.txtXray = New DevExpress.XtraEditors.TextEdit()
        Me.txtJungNum = New DevExpress.XtraEditors.TextEdit()
        Me.txtAddress = New DevExpress.XtraEditors.TextEdit()
        Me.txtJongbl = New DevExpress.XtraEditors.TextEdit()
        Me.txtSagoYmd = New DevExpress.XtraEditors.TextEdit()
        Me.txtSaupName = New DevExpress.XtraEditors.TextEdit()
        Me.txtSaupkiho = New DevExpress.XtraEditors.TextEdit()
        Me.txtPiboName = New DevExpress.XtraEditors.TextEdit()
        Me.txtHpTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtSuname = New DevExpress.XtraEditors.TextEdit()
        Me.txtJumin = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.pnlBack, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBack.SuspendLayout()
        CType(Me.Meboholist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJsuga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXray.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJungNum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJongbl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSagoYmd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaupName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaupkiho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPiboName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHpTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSuname.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJumin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBack
        '
        Me.pnlBack.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBack.Controls.Add(Me.Meboholist)
        Me.pnlBack.Controls.Add(Me.txtJName)
        Me.pnlBack.Controls.Add(Me.txtJsuga)
        Me.pnlBack.Controls.Add(Me.txtXray)
        Me.pnlBack.Controls.Add(Me.txtJungNum)
        Me.pnlBack.Controls.Add(Me.txtAddress)
        Me.pnlBack.Controls.Add(Me.txtJongbl)
        Me.pnlBack.Controls.Add(Me.txtSagoYmd)
        Me.pnlBack.Controls.Add(Me.txtSaupName)
        Me.pnlBack.Controls.Add(Me.txtSaupkiho)
        Me.pnlBack.Controls.Add(Me.txtPiboName)
        Me.pnlBack.Controls.Add(Me.txtHpTel)
        Me.pnlBack.Controls.Add(Me.txtTel)
        Me.pnlBack.Controls.Add(Me.txtSuname)
        Me.pnlBack.Controls.Add(Me.txtJumin)
        Me.pnlBack.Controls.Add(Me.LabelControl11)
        Me.pnlBack.Controls.Add(Me.LabelControl12)
        Me.pnlBack.Controls.Add(Me.LabelControl13)
        Me.pnlBack.Controls.Add(Me.LabelControl14)
        Me.pnlBack.Controls.Add(Me.LabelControl15)
        Me.pnlBack.Controls.Add(Me.LabelControl6)
        Me.pnlBack.Controls.Add(Me.LabelControl7)
        Me.pnlBack.Controls.Add(Me.LabelControl8)
        Me.pnlBack.Controls.Add(Me.LabelControl9)
        Me.pnlBack.Controls.Add(Me.LabelControl10)
        Me.pnlBack.Controls.Add(Me.LabelControl5)
        Me.pnlBack.Controls.Add(Me.LabelControl4)
        Me.pnlBack.Controls.Add(Me.LabelControl3)
        Me.pnlBack.Controls.Add(Me.LabelControl2)
        Me.pnlBack.Controls.Add(Me.LabelControl1)
        Me.pnlBack.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBack.Location = New System.Drawing.Point(0, 0)
        Me.pnlBack.Name = "pnlBack"
        Me.pnlBack.Size = New System.Drawing.Size(618, 239)
        Me.pnlBack.TabIndex = 1
        '
        'Meboholist
        '
        Me.Meboholist.Location = New System.Drawing.Point(328, 134)
        Me.Meboholist.Name = "Meboholist"
        Me.Meboholist.Properties.Appearance.Options.UseTextOptions = True
        Me.Meboholist.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.Meboholist.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.Meboholist.Size = New System.Drawing.Size(277, 96)
        Me.Meboholist.TabIndex = 45
        '
        'txtJName
        '
        Me.txtJName.Location = New System.Drawing.Point(328, 110)
        Me.txtJName.Name = "txtJName"
        Me.txtJName.Size = New System.Drawing.Size(277, 18)
        Me.txtJName.TabIndex = 43
        '
        'txtJsuga
        '
        Me.txtJsuga.Location = New System.Drawing.Point(328, 86)
        Me.txtJsuga.Name = "txtJsuga"
        Me.txtJsuga.Size = New System.Drawing.Size(95, 18)
        Me.txtJsuga.TabIndex = 42
        '
        'txtXray
        '
        Me.txtXray.Location = New System.Drawing.Point(296, 62)
        Me.txtXray.Name = "txtXray"
        Me.txtXray.Size = New System.Drawing.Size(127, 18)
        Me.txtXray.TabIndex = 41
        '
        'txtJungNum
        '
        Me.txtJungNum.Location = New System.Drawing.Point(296, 39)
        Me.txtJungNum.Name = "txtJungNum"
        Me.txtJungNum.Size = New System.Drawing.Size(127, 18)
        Me.txtJungNum.TabIndex = 40
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(296, 15)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(309, 18)
        Me.txtAddress.TabIndex = 39
        '
        'txtJongbl
        '
        Me.txtJongbl.Location = New System.Drawing.Point(91, 207)
        Me.txtJongbl.Name = "txtJongbl"
        Me.txtJongbl.Size = New System.Drawing.Size(120, 18)
        Me.txtJongbl.TabIndex = 38
        '
        'txtSagoYmd
        '
        Me.txtSagoYmd.Location = New System.Drawing.Point(91, 183)
        Me.txtSagoYmd.Name = "txtSagoYmd"
        Me.txtSagoYmd.Size = New System.Drawing.Size(120, 18)
        Me.txtSagoYmd.TabIndex = 37
        '
        'txtSaupName
        '
        Me.txtSaupName.Location = New System.Drawing.Point(91, 159)
        Me.txtSaupName.Name = "txtSaupName"
        Me.txtSaupName.Size = New System.Drawing.Size(120, 18)
        Me.txtSaupName.TabIndex = 36
        '
        'txtSaupkiho
        '
        Me.txtSaupkiho.Location = New System.Drawing.Point(91, 135)
        Me.txtSaupkiho.Name = "txtSaupkiho"
        Me.txtSaupkiho.Size = New System.Drawing.Size(120, 18)
        Me.txtSaupkiho.TabIndex = 35
        '
        'txtPiboName
        '
        Me.txtPiboName.Location = New System.Drawing.Point(91, 111)
        Me.txtPiboName.Name = "txtPiboName"
        Me.txtPiboName.Size = New System.Drawing.Size(120, 18)
        Me.txtPiboName.TabIndex = 34
        '
        'txtHpTel
        '
        Me.txtHpTel.Location = New System.Drawing.Point(91, 87)
        Me.txtHpTel.Name = "txtHpTel"
        Me.txtHpTel.Size = New System.Drawing.Size(120, 18)
        Me.txtHpTel.TabIndex = 33
        '
        'txtTel
        '
        Me.txtTel.Location = New System.Drawing.Point(91, 63)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(120, 18)
        Me.txtTel.TabIndex = 32
        '
        'txtSuname
        '
        Me.txtSuname.Location = New System.Drawing.Point(91, 39)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.Size = New System.Drawing.Size(120, 18)
        Me.txtSuname.TabIndex = 31
        '
        'txtJumin
        '
        Me.txtJumin.Location = New System.Drawing.Point(91, 15)
        Me.txtJumin.Name = "txtJumin"
        Me.txtJumin.Size = New System.Drawing.Size(120, 18)
        Me.txtJumin.TabIndex = 30
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(226, 137)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(96, 12)
        Me.LabelControl11.TabIndex = 14
        Me.LabelControl11.Text = "◈ 보호자 리스트:"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(226, 66)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(50, 12)
        Me.LabelControl12.TabIndex = 13
        Me.LabelControl12.Text = "◈ XRay:"
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(226, 112)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(92, 12)
        Me.LabelControl13.TabIndex = 12
        Me.LabelControl13.Text = "◈ 장기요양명칭:"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(226, 89)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(92, 12)
        Me.LabelControl14.TabIndex = 11
        Me.LabelControl14.Text = "◈ 장기요양수가:"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(226, 42)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(60, 12)
        Me.LabelControl15.TabIndex = 10
        Me.LabelControl15.Text = "◈ 증번호: "
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(226, 18)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(44, 12)
        Me.LabelControl6.TabIndex = 9
        Me.LabelControl6.Text = "◈ 주소:"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(12, 209)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(44, 12)
        Me.LabelControl7.TabIndex = 8
        Me.LabelControl7.Text = "◈ 종별:"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(13, 185)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(68, 12)
        Me.LabelControl8.TabIndex = 7
        Me.LabelControl8.Text = "◈ 사고일자:"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(13, 161)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(68, 12)
        Me.LabelControl9.TabIndex = 6
        Me.LabelControl9.Text = "◈ 사업명칭:"
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(13, 137)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(72, 12)
        Me.LabelControl10.TabIndex = 5
        Me.LabelControl10.Text = "◈ 사업기호: "
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(13, 113)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(68, 12)
        Me.LabelControl5.TabIndex = 4
        Me.LabelControl5.Text = "◈ 피보성명:"
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(12, 89)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(68, 12)
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "◈ 휴대전화:"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(13, 65)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(68, 12)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "◈ 전화번호:"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(13, 41)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(68, 12)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "◈ 수진자명:"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(13, 18)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(72, 12)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "◈ 주민번호: "
        '
        'wjForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 239)
        Me.Controls.Add(Me.pnlBack)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "wjForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "환자 인적사항"
        CType(Me.pnlBack, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBack.ResumeLayout(False)
        Me.pnlBack.PerformLayout()
        CType(Me.Meboholist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJsuga.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXray.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJungNum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJongbl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSagoYmd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaupName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaupkiho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPiboName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHpTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuname.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJumin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlBack As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Meboholist As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents txtJName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtJsuga As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtXray As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtJungNum As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAddress As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtJongbl As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSagoYmd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSaupName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSaupkiho As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPiboName As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtHpTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSuname As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtJumin As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
End Class
