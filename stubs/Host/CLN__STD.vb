' Stand-in for the host framework's helper module CLN__STD (conversions, SQL quoting, error handling,
' entity creation, time and report helpers) of the surrounding business program.
Imports System.Globalization

Namespace SytaVan
    Public Module CLN__STD
        Public Const CodartMaxLen As Integer = 50
        Public Const SerieMaxLen As Integer = 3
        Private ReadOnly dtZero As New Date(1900, 1, 1)

        Private Function Vuoto(ByVal o As Object) As Boolean
            Return o Is Nothing OrElse TypeOf o Is DBNull OrElse (TypeOf o Is String AndAlso CStr(o).Trim = "")
        End Function

        ' Numbers written as text: current culture first, then invariant; not a number = 0.
        Private Function ToDec(ByVal o As Object) As Decimal
            If Vuoto(o) Then Return 0
            If TypeOf o Is String Then
                Dim d As Decimal
                If Decimal.TryParse(CStr(o), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
                If Decimal.TryParse(CStr(o), NumberStyles.Any, CultureInfo.InvariantCulture, d) Then Return d
                Return 0
            End If
            If TypeOf o Is Boolean Then Return If(CBool(o), -1, 0)
            Return Convert.ToDecimal(o)
        End Function

        Public Function NTSCInt(ByVal o As Object) As Integer
            Return CInt(ToDec(o))
        End Function
        Public Function NTSCDec(ByVal o As Object) As Decimal
            Return ToDec(o)
        End Function
        Public Function NTSCStr(ByVal o As Object) As String
            If o Is Nothing OrElse TypeOf o Is DBNull Then Return ""
            Return CStr(o)
        End Function

        ''' <summary>Date from a date or a text (current culture, then dd/MM/yyyy, then ISO); empty = 01/01/1900.</summary>
        Public Function NTSCDate(ByVal o As Object) As Date
            If Vuoto(o) Then Return dtZero
            If TypeOf o Is Date Then Return CDate(o)
            Dim d As Date
            Dim s As String = CStr(o).Trim
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            If Date.TryParse(s, New CultureInfo("it-IT"), DateTimeStyles.None, d) Then Return d
            If Date.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return dtZero
        End Function

        ''' <summary>A date text in the program's (current culture) short form.</summary>
        Public Function IntSetDate(ByVal strDate As String) As String
            Return NTSCDate(strDate).ToString("d")
        End Function

        Public Function CStrSQL(ByVal o As Object) As String
            Return "'" & NTSCStr(o).Replace("'", "''") & "'"
        End Function

        Public Function ArrDbl(ByVal dValore As Decimal, ByVal nDec As Integer) As Decimal
            Return Math.Round(dValore, nDec, MidpointRounding.AwayFromZero)
        End Function

        ''' <summary>Decimal hours (1.5) to hh.mm (1.30).</summary>
        Public Function ConvOra100Ora60(ByVal dOra As Decimal) As Decimal
            Dim h As Decimal = Math.Truncate(dOra)
            Dim m As Decimal = Math.Round((dOra - h) * 60, MidpointRounding.AwayFromZero)
            If Math.Abs(m) >= 60 Then h += Math.Sign(m) : m = 0
            Return h + m / 100
        End Function

        ''' <summary>hh.mm (1.30) to decimal hours (1.5), rounded to nDec decimals.</summary>
        Public Function ConvOra60Ora100(ByVal dOra As Decimal, ByVal nDec As Integer) As Double
            Dim h As Decimal = Math.Truncate(dOra)
            Return CDbl(Math.Round(h + (dOra - h) * 100 / 60, nDec, MidpointRounding.AwayFromZero))
        End Function

        ''' <summary>A value for a report formula: decimal comma to point.</summary>
        Public Function ConvStrRpt(ByVal s As String) As String
            Return s.Replace(",", ".")
        End Function

        ''' <summary>Joins the report's own selection formula with the program's one.</summary>
        Public Function CrpeResolveFormula(ByVal oForm As Object, ByVal strFormulaReport As String, ByVal strSelez As String) As String
            If NTSCStr(strFormulaReport).Trim = "" Then Return strSelez
            If NTSCStr(strSelez).Trim = "" Then Return strFormulaReport
            Return "(" & strFormulaReport & ") And (" & strSelez & ")"
        End Function

        Public Function TestSerieMaxLen(ByVal strSerie As String, ByVal bMsg As Boolean) As String
            Return Strings.Left(NTSCStr(strSerie), SerieMaxLen)
        End Function

        ''' <summary>The alternative ("Bis") interface is not this host.</summary>
        Public Function IsBis() As Boolean
            Return False
        End Function

        ''' <summary>Writes the error to the log file and, when bShow, shows it; returns the message.</summary>
        Public Function GestError(ByVal ex As Exception, ByVal oForm As Object, ByVal strInfo As String, ByVal strInfoError As String,
                                  ByVal strLogFile As String, ByVal bShow As Boolean) As String
            Dim oApp As CLE__APP = CLE__APP.Corrente
            If TypeOf oForm Is FRM__CHIL AndAlso CType(oForm, FRM__CHIL).oApp IsNot Nothing Then oApp = CType(oForm, FRM__CHIL).oApp
            Dim strNome As String = If(TypeOf oForm Is Control, CType(oForm, Control).Name, NTSCStr(oForm))
            Dim strMsg As String = ex.Message & If(strInfo <> "", vbCrLf & strInfo, "")
            Scrivi(strLogFile, "ERROR in " & strNome & ": " & strMsg & vbCrLf & ex.ToString & If(strInfoError <> "", vbCrLf & strInfoError, ""))
            If bShow AndAlso oApp IsNot Nothing Then oApp.MsgBoxErr(strMsg)
            Return strMsg
        End Function

        ' Appends a line to the log (and stdout for host stand-ins).
        Friend Sub Scrivi(ByVal strLogFile As String, ByVal strTesto As String, Optional ByVal bStdout As Boolean = False)
            Dim s As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & strTesto
            If bStdout Then Console.WriteLine(strTesto)
            If NTSCStr(strLogFile) = "" AndAlso CLE__APP.Corrente IsNot Nothing Then strLogFile = CLE__APP.Corrente.ErrorLogFile
            If NTSCStr(strLogFile) = "" Then Console.Error.WriteLine(s) : Return
            IO.File.AppendAllText(strLogFile, s & Environment.NewLine)
        End Sub

        ''' <summary>Logs a request to the host's parts that are not rebuilt (programs, reports, scripts).</summary>
        Friend Sub Registra(ByVal strTesto As String)
            Scrivi("", strTesto, True)
        End Sub

        ''' <summary>Creates this module's entity: BNCSGCHI -> class SytaVan.CLECSGCHI in the loaded assemblies.</summary>
        Public Function NTSIstanziaDll(ByVal strServerDir As String, ByVal strNetDir As String, ByVal strBnName As String,
                                       ByVal strBeName As String, ByRef oEntity As Object, ByRef strErr As String) As Boolean
            Dim strTipo As String = "SytaVan.CLE" & Mid(strBnName, 3)
            Try
                For Each a As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
                    Dim t As Type = a.GetType(strTipo, False, True)
                    If t IsNot Nothing Then
                        oEntity = Activator.CreateInstance(t)
                        Return True
                    End If
                Next
                strErr = "Entity class " & strTipo & " (" & strBnName & "/" & strBeName & ") not found."
            Catch ex As Exception
                strErr = ex.Message
            End Try
            Return False
        End Function

        Public Sub NTSProcessStart(ByVal strFile As String, ByVal strArgs As String)
            Registra("[PROCESS] start '" & strFile & "' args '" & strArgs & "' (not run by this host)")
        End Sub

        Public Sub IS_ExecOnSbc(ByVal strFile As String, ByVal strArgs As String)
            Registra("[EXEC] '" & strFile & "' '" & strArgs & "' (not run by this host)")
        End Sub

        Public Sub NTSFormAddDataBinding(ByVal bs As BindingSource, ByVal ctl As Control)
            NTSControlBinding.Add(bs, ctl)
        End Sub

        Public Sub NTSFormClearDataBinding(ByVal ctl As Control)
            NTSControlBinding.Clear(ctl)
        End Sub
    End Module
End Namespace
