Imports System.Configuration
Imports cspModCommon.modCommon

''' <summary>
''' qualeVikHost.exe ENTRY ID NAME BU SEBU JINCHAL [SAUP WEIBGU CHART YUHYUNG YMD]
''' ENTRY is jinchal (exam room), sunap (payment) or order (prescription, with the chart to load).
''' </summary>
Module Program
    <STAThread>
    Sub Main(ByVal args As String())
        If args.Length = 0 Then Console.WriteLine("qualeVikHost.exe ENTRY ID NAME BU SEBU JINCHAL [SAUP WEIBGU CHART YUHYUNG YMD]") : Exit Sub
        ' Arguments left off are passed as blanks.
        args = args.Concat(Enumerable.Repeat("", 11)).ToArray()
        Dim s = ConfigurationManager.AppSettings
        myCon = New MySql.Data.MySqlClient.MySqlConnection(ConfigurationManager.ConnectionStrings("qualeVik").ConnectionString)
        myCon.Open()
        ' Every setting the code reads comes from appSettings by its field name; blank when unset.
        Dim settings As ValueType = New cspVarSetup.clsVarSetup.SuRec
        For Each f In settings.GetType().GetFields()
            f.SetValue(settings, Convert.ChangeType(If(s(f.Name), If(f.FieldType Is GetType(Boolean), "False", "")), f.FieldType))
        Next
        WSREC = CType(settings, cspVarSetup.clsVarSetup.SuRec)
        ReDim WKSREC(99)
        For i = 0 To 99
            WKSREC(i).Yoyangno = s("Yoyangno" & Format(i, "00")) & ""
        Next
        COMNAME = Environment.MachineName
        EncryptKey = s("EncryptKey") & ""
        Dim user As New cspVarSetup.clsVarSetup.userRecord With {.ID = args(1), .Name = args(2), .Bu = args(3), .SeBu = args(4), .Jinchal = args(5)}

        Dim plugin = DllReflection("qualeVik.dll", "clsHhanJinChal")
        Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
        Select Case args(0)
            Case "jinchal" : plugin.hJinChal(myCon, WSREC, WKSREC, folder, user)
            Case "sunap" : plugin.hSnEntry(myCon, WSREC, WKSREC, folder, user)
            Case "order" : plugin.hByEntry(myCon, WSREC, WKSREC, folder, user, args(6), args(7), args(8), args(9), args(10))
        End Select

        ' Runs until the last form closes (Mono lists a form it never showed, so only shown ones count).
        Dim context As New ApplicationContext
        Dim watch As New Timer With {.Interval = 300, .Enabled = True}
        AddHandler watch.Tick, Sub() If Not Application.OpenForms.Cast(Of Form).Any(Function(f) f.Visible) Then context.ExitThread()
        Application.Run(context)
    End Sub
End Module
