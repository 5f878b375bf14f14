' Declares the designer-generated half of a DotNetBar OfficeForm. It holds the controls: check
' boxes paired with date and time inputs, license combo boxes, group boxes and a panel with name
' and code text boxes. It also holds public string and Boolean fields that other code can read or
' set on a form instance. The constructor builds the controls, and Dispose releases the designer
' container.
Imports System.Windows.Forms
Imports ComLibrary.MainFunction
Imports pelnodexControls
Imports pelnodexCalculateStructure
Imports Common_Lib.SisulRecord
Imports Common_Lib.CommConstants
Imports DevComponents.DotNetBar

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class HomeHospiceForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The control fields below have no initializer, so they stay Nothing until InitializeComponent
    ''' assigns them. Calling it first lets any later code touch the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if releasing the component container throws.
        Try
            ' On a finalizer-style call, disposing is False, so managed components are left alone.
            ' A form that never created a container skips this step too.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and reassigning a field moves its
    ''' handlers to the new control.
    ''' </summary>
    Friend WithEvents cmbMeonheo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbKind As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' Each area uses numbered pairs, 1 and 2, of date inputs and time inputs, next to a check box
    ''' for that area.
    ''' </summary>
    Friend WithEvents dtpDoctor1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkDoctor2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDoctor1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents dtpDoctorTime2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpNurseTime2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpDoctor2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpNurse2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpDoctorTime1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkNurse As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents dtpNurseTime1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpNurse1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents dtpDeathTime2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpDeath2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpDeathTime1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpDeath1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkDeath As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents dtpSocialTime2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpSocial2 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpSocialTime1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpSocial1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkSocial As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkProtocol As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' Some group boxes have Hangul names. Code must refer to them exactly as declared.
    ''' </summary>
    Friend WithEvents pnl간호사면허번호등록 As System.Windows.Forms.GroupBox
    Friend WithEvents gpnl0 As System.Windows.Forms.GroupBox
    Friend WithEvents gpnl1 As System.Windows.Forms.GroupBox
    Friend WithEvents gpnl2 As System.Windows.Forms.GroupBox
    Friend WithEvents gpnl3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSisul As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkNurses As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnlSisul As System.Windows.Forms.Panel
    Friend WithEvents txtSisulName As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' Unlike the Friend controls, this text box is Public, so code outside the assembly can reach
    ''' it through the form.
    ''' </summary>
    Public WithEvents txtSisulKiho As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents pnlMeonheo As System.Windows.Forms.Panel
    Friend WithEvents cmbMeonheo2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbMeonheo1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' GroupBox is unqualified here and resolves through Imports System.Windows.Forms.
    ''' </summary>
    Friend WithEvents pnl통합환자관리료 As GroupBox
    Friend WithEvents chk초기평가및계획 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk통합환자관리료산정 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents pnl가정형호스피스 As GroupBox
    Friend WithEvents cmbNurseMeonheo2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbNurseMeonheo1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbNurseMeonheo0 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSocialMeonheo2 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbSocialMeonheo1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbSocialMeonheo0 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' An unassigned Boolean field starts as False.
    ''' </summary>
    Public notWDRG As Boolean
    ''' <summary>
    ''' These string fields start as empty strings rather than Nothing, so string calls on them
    ''' before any assignment do not throw a null reference.
    ''' </summary>
    Public ServiceDate As String = ""
    Public AddCodes As String = ""
    Public VisitTimes As String = ""
    Public KindCodes As String = ""
    Public SisulKiho As String = ""
    Public Chart As String = ""
    Public BenefitType As String = ""
    Public Chymd As String = ""
    ''' <summary>
    ''' Dim at class level makes this field Private, and it starts False.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
End Class
