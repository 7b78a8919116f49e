' Stand-in for the host program's menu object CLE__MENU (code look-ups, settings, licences, child
' programs and the report engine) and for its parameter holders CLE__CLDP, CLE__PATB, CLE__DCST, CLE__EVNT.
' Of the child programs only the call invoicing (BSCSFICH) does work: it makes the header of the document asked for.
Namespace SytaVan
    Public Class CLE__CLDP
        Public strNomProg As String = ""
        Public Ditta As String = ""
        Public strParam As String = ""
        Public strPar1 As String = ""
        Public strPar2 As String = ""
        Public strPar3 As String = ""
        Public strPar4 As String = ""
        Public strPar5 As String = ""
        Public dPar1 As Decimal
        Public dPar2 As Decimal
        Public bPar4 As Boolean
        Public bPar5 As Boolean
        Public bAddNew As Boolean
        Public ctlPar1 As Object
        Public ctlPar2 As Object
    End Class

    Public Class CLE__PATB
        Public strTipo As String = ""
        Public strAlfpar As String = ""
        Public strDescr As String = ""
        Public strCodart As String = ""
        Public strCodPdc As String = ""
        Public strOut As String = ""
        Public lContoCF As Integer
        Public lCoddest As Integer
        Public nTipologia As Integer
        Public bFlag1 As Boolean
        Public oParam As Object
    End Class

    Public Class CLE__DCST
        Public lConto As Integer
        Public nEscomp As Integer
        Public strData As String = ""
        Public bVisForm As Boolean
        Public bControllaFido As Boolean
        Public bControllaInsoluti As Boolean
        Public bStatPagamenti As Boolean
    End Class

    Public Class CLE__EVNT
    End Class

    Public Class CLE__MENU
        Public ReadOnly Property App As CLE__APP
        Public ReadOnly Property oCleComm As Object = Nothing
        ''' <summary>Licensed optional modules (bit mask); 0 = none. Only a test sets it.</summary>
        Public Shared Property ModuliTest As Integer
        Private nJob As Integer

        Public Sub New(ByVal oApp As CLE__APP)
            App = oApp
        End Sub

#Region "Database"
        ' A command on the program's database with @p0.. parameters.
        Private Function Comando(ByVal strSql As String, ByVal args() As Object) As IDbCommand
            Dim cmd As IDbCommand = App.Conn.CreateCommand()
            cmd.CommandText = strSql
            For i As Integer = 0 To args.Length - 1
                Dim p As IDbDataParameter = cmd.CreateParameter()
                p.ParameterName = "@p" & i
                p.Value = If(args(i), DBNull.Value)
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        ' Runs a query with @p0.. parameters and fills dtt in place (columns and rows replaced).
        Friend Function Riempi(ByVal dtt As DataTable, ByVal strSql As String, ByVal ParamArray args() As Object) As DataTable
            If dtt Is Nothing Then dtt = New DataTable
            dtt.Reset()
            Using cmd As IDbCommand = Comando(strSql, args)
                Using rd As IDataReader = cmd.ExecuteReader()
                    For i As Integer = 0 To rd.FieldCount - 1
                        Dim t As Type = rd.GetFieldType(i)
                        If t Is Nothing OrElse t Is GetType(Byte()) Then t = GetType(Object)
                        If t Is GetType(Long) Then t = GetType(Integer)
                        If t Is GetType(Double) Then t = GetType(Decimal)
                        dtt.Columns.Add(rd.GetName(i), t)
                    Next
                    While rd.Read()
                        Dim r As DataRow = dtt.NewRow()
                        For i As Integer = 0 To rd.FieldCount - 1
                            Dim v As Object = rd.GetValue(i)
                            If v IsNot DBNull.Value Then v = Convert.ChangeType(v, dtt.Columns(i).DataType)
                            r(i) = v
                        Next
                        dtt.Rows.Add(r)
                    End While
                End Using
            End Using
            dtt.AcceptChanges()
            Return dtt
        End Function

        ''' <summary>Column names of a table of the database (none when it does not exist).</summary>
        Friend Function Colonne(ByVal strTabella As String) As List(Of String)
            Dim l As New List(Of String)
            If Riempi(Nothing, "SELECT name FROM sqlite_master WHERE type = 'table' AND lower(name) = lower(@p0)", strTabella).Rows.Count = 0 Then Return l
            For Each r As DataRow In Riempi(Nothing, "PRAGMA table_info(""" & strTabella.Replace("""", "") & """)").Rows
                l.Add(CStr(r("name")))
            Next
            Return l
        End Function
#End Region

        ''' <summary>Looks strCodice up in strTabella for the company (key = the table's second column; with strPar1,
        ''' the two-part key of the 2nd/3rd columns, e.g. DESTDIV account + destination). dtt gets the row found,
        ''' strDescr its first des* column.</summary>
        Public Function ValCodiceDb(ByVal strCodice As String, ByVal strDitta As String, ByVal strTabella As String, ByVal strTipo As String,
                                    ByRef strDescr As String, ByVal dtt As DataTable, ByVal strPar1 As String, ByVal strPar2 As String,
                                    ByVal strPar3 As String) As Boolean
            Dim lCol As List(Of String) = Colonne(strTabella)
            If lCol.Count < 2 Then Throw New ArgumentException("ValCodiceDb: table " & strTabella & " not found.")
            Dim oCod As Object = CLN__STD.NTSCStr(strCodice).Trim
            If strTipo = "N" AndAlso IsNumeric(oCod) Then oCod = CLng(oCod)
            Dim strSql As String = "SELECT * FROM " & strTabella & " WHERE " & lCol(0) & " = @p0"
            Dim args As New List(Of Object) From {strDitta}
            If strTabella.ToUpper = "TABANAZ" Then
                ' the company's own data: keyed by the company alone
            ElseIf CLN__STD.NTSCStr(strPar1) <> "" AndAlso lCol.Count > 2 Then
                Dim bContoPrima As Boolean = lCol(1).ToLower.EndsWith("conto")
                strSql &= " AND " & lCol(1) & " = @p1 AND " & lCol(2) & " = @p2"
                args.Add(If(bContoPrima, CObj(strPar1), oCod)) : args.Add(If(bContoPrima, oCod, CObj(strPar1)))
            Else
                strSql &= " AND " & lCol(1) & " = @p1"
                args.Add(oCod)
            End If
            Dim dt As DataTable = Riempi(dtt, strSql & " LIMIT 1", args.ToArray)
            If dt.Rows.Count = 0 Then Return False
            ' description: the first des* column, else the first text column after the key
            Dim strCol As String = lCol.Skip(1).FirstOrDefault(Function(c) c.ToLower.Substring(c.IndexOf("_"c) + 1).StartsWith("des"))
            If strCol Is Nothing Then strCol = lCol.Skip(If(args.Count > 2, 3, 2)).FirstOrDefault(Function(c) dt.Columns(c).DataType Is GetType(String))
            strDescr = If(strCol Is Nothing, "", CLN__STD.NTSCStr(dt.Rows(0)(strCol)))
            Return True
        End Function

        ''' <summary>The operator's (App.User) organigram code in ORGANIG (column *opnome), 0 when not found.</summary>
        Public Function RitornaCodorgaDaOpnome(ByVal strDitta As String, ByRef nRitorno As Integer) As Integer
            Dim lCol As List(Of String) = Colonne("ORGANIG")
            Dim strOpnome As String = lCol.FirstOrDefault(Function(c) c.ToLower.EndsWith("opnome"))
            If strOpnome Is Nothing Then Return 0
            Dim dt As DataTable = Riempi(Nothing, "SELECT " & lCol(1) & " FROM ORGANIG WHERE " & lCol(0) & " = @p0 AND " & strOpnome & " = @p1 LIMIT 1", strDitta, App.User)
            Return If(dt.Rows.Count = 0, 0, CLN__STD.NTSCInt(dt.Rows(0)(0)))
        End Function

#Region "Settings"
        Private Sub CreaTabSettings()
            Using cmd As IDbCommand = App.Conn.CreateCommand()
                cmd.CommandText = "CREATE TABLE IF NOT EXISTS hostsettings (hs_prog TEXT NOT NULL, hs_sezione TEXT NOT NULL, " &
                    "hs_sottosez TEXT NOT NULL, hs_chiave TEXT NOT NULL, hs_tipo TEXT NOT NULL, hs_valore TEXT NOT NULL DEFAULT '', " &
                    "PRIMARY KEY (hs_prog, hs_sezione, hs_sottosez, hs_chiave, hs_tipo))"
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Private Function ChiaveSetting(ByVal ParamArray s() As String) As Object()
            Return s.Select(Function(x) CObj(CLN__STD.NTSCStr(x).Trim.ToUpper)).ToArray
        End Function

        ''' <summary>A stored setting (program, section, subsection, key, per-type qualifier); strDefault when never saved.</summary>
        Public Function GetSettingBus(ByVal strProg As String, ByVal strSez As String, ByVal strSottosez As String, ByVal strChiave As String,
                                      ByVal strDefault As String, ByVal strTipo As String, ByVal strDefault2 As String) As String
            CreaTabSettings()
            Dim dt As DataTable = Riempi(Nothing, "SELECT hs_valore FROM hostsettings WHERE hs_prog = @p0 AND hs_sezione = @p1 AND " &
                "hs_sottosez = @p2 AND hs_chiave = @p3 AND hs_tipo = @p4", ChiaveSetting(strProg, strSez, strSottosez, strChiave, strTipo))
            Return If(dt.Rows.Count = 0, strDefault, CLN__STD.NTSCStr(dt.Rows(0)(0)))
        End Function

        Public Sub SaveSettingBus(ByVal strProg As String, ByVal strSez As String, ByVal strSottosez As String, ByVal strChiave As String,
                                  ByVal strValore As String, ByVal strTipo As String, ByVal s7 As String, ByVal s8 As String, ByVal s9 As String)
            CreaTabSettings()
            Dim args As New List(Of Object)(ChiaveSetting(strProg, strSez, strSottosez, strChiave, strTipo))
            args.Add(CLN__STD.NTSCStr(strValore))
            Using cmd As IDbCommand = Comando("INSERT OR REPLACE INTO hostsettings (hs_prog, hs_sezione, hs_sottosez, hs_chiave, hs_tipo, hs_valore) " &
                                              "VALUES (@p0, @p1, @p2, @p3, @p4, @p5)", args.ToArray())
                cmd.ExecuteNonQuery()
            End Using
        End Sub
#End Region

        Public Function Remoting(ByVal strNome As String, ByRef strServer As String, ByRef strPort As String) As Boolean
            strServer = ""
            strPort = ""
            Return False
        End Function

        Public Function ModuliDittaDitt(ByVal strDitta As String) As Integer
            Return ModuliTest
        End Function
        ' Licensed supplementary modules: none.
        Public Function ModuliSupDittaDitt(ByVal strDitta As String) As Integer
            Return 0
        End Function

        ' Decimals of amounts and of unit prices, as the host's formats (FormatImporti, FormatPrzUn) show them.
        Public Function TrovaNdec(ByVal nValuta As Integer) As Integer
            Return Decimali(App.FormatImporti)
        End Function
        Public Function TrovaNdecSuPrzUn(ByVal nValuta As Integer) As Integer
            Return Decimali(App.FormatPrzUn)
        End Function
        Private Shared Function Decimali(ByVal strFormat As String) As Integer
            Dim i As Integer = strFormat.IndexOf("."c)
            Return If(i < 0, 0, strFormat.Length - i - 1)
        End Function

#Region "Child programs and report engine of the host: not rebuilt, requests are logged"
        Public Sub RunChild(ByVal strProg As String, ByVal strClasse As String, ByVal strTitolo As String, ByVal strDitta As String,
                            ByVal s5 As String, ByVal strDll As String, ByVal oParam As CLE__CLDP, ByVal strParam As String,
                            ByVal b9 As Boolean, ByVal b10 As Boolean)
            Dim s As String = "[RUNCHILD] " & strProg & " " & strClasse & " '" & strTitolo & "' ditta=" & strDitta & " dll=" & strDll & " param='" & strParam & "'"
            If oParam IsNot Nothing Then
                s &= " cldp(nomprog=" & oParam.strNomProg & " strParam='" & oParam.strParam & "' strPar1..5=" & String.Join("|", {oParam.strPar1, oParam.strPar2, oParam.strPar3, oParam.strPar4, oParam.strPar5}) &
                     " dPar1=" & oParam.dPar1 & " dPar2=" & oParam.dPar2 & " ctlPar1=" & Righe(oParam.ctlPar1) & ")"
            End If
            If strProg = "BSCSFICH" AndAlso oParam IsNot Nothing AndAlso oParam.strParam.StartsWith("NUOV;") Then
                FatturaChiamata(strDitta, oParam)
                CLN__STD.Registra(s & " -> document " & oParam.strPar1 & "/" & oParam.dPar2 & "/" & oParam.strPar2 & "/" & oParam.dPar1)
            Else
                CLN__STD.Registra(s & " (not run by this host)")
            End If
        End Sub

        ' A DataTable's rows as [col=value,...], the account data's account, year and date, any other value as its text.
        Private Shared Function Righe(ByVal o As Object) As String
            Dim d As CLE__DCST = TryCast(o, CLE__DCST)
            If d IsNot Nothing Then Return "conto=" & d.lConto & ",esercizio=" & d.nEscomp & ",data=" & d.strData
            Dim dt As DataTable = TryCast(o, DataTable)
            If dt Is Nothing Then Return Convert.ToString(o)
            Return String.Join("", dt.Rows.Cast(Of DataRow).Select(Function(r) "[" & String.Join(",", dt.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName & "=" & CLN__STD.NTSCStr(r(c)))) & "]"))
        End Function

        ' BSCSFICH for "NUOV;type;year;series;call;...": a document header of the next number of type/year/series for
        ' the call's lead and customer (the call's invoice account, else the lead's); its key is answered in
        ' strPar1 (type), dPar2 (year), strPar2 (series), dPar1 (number). Nothing is made when the call is not found.
        Private Sub FatturaChiamata(ByVal strDitta As String, ByVal oParam As CLE__CLDP)
            Dim a() As String = oParam.strParam.Split(";"c)
            Dim args() As Object = {strDitta, a(1), CInt(a(2)), a(3), CInt(a(4)), Date.Today.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture), App.User}
            Using cmd As IDbCommand = Comando("INSERT INTO testmag (codditt, tm_tipork, tm_anno, tm_serie, tm_numdoc, tm_datdoc, tm_conto, tm_coddest, tm_codlead, tm_codchia, tm_opnome) " &
                    "SELECT @p0, @p1, @p2, @p3, (SELECT COALESCE(MAX(tm_numdoc), 0) + 1 FROM testmag WHERE codditt = @p0 AND tm_tipork = @p1 AND tm_anno = @p2 AND tm_serie = @p3), @p5, " &
                    "CASE WHEN op_contofat <> 0 THEN op_contofat ELSE COALESCE(le_conto, 0) END, CASE WHEN op_contofat <> 0 THEN 0 ELSE COALESCE(le_coddest, 0) END, op_codlead, op_codchia, @p6 " &
                    "FROM nnchiam LEFT JOIN leads ON leads.codditt = nnchiam.codditt AND le_codlead = op_codlead WHERE nnchiam.codditt = @p0 AND op_codchia = @p4", args)
                If cmd.ExecuteNonQuery() = 0 Then Return
            End Using
            Dim dt As DataTable = Riempi(Nothing, "SELECT tm_tipork, tm_anno, tm_serie, tm_numdoc FROM testmag WHERE rowid = last_insert_rowid()")
            oParam.strPar1 = CStr(dt.Rows(0)("tm_tipork"))
            oParam.dPar2 = CDec(dt.Rows(0)("tm_anno"))
            oParam.strPar2 = CStr(dt.Rows(0)("tm_serie"))
            oParam.dPar1 = CDec(dt.Rows(0)("tm_numdoc"))
        End Sub

        ''' <summary>Returns one print job as callers read it: (0, 1) job handle, (1, 1) report file, (2, 1) its own selection formula.</summary>
        Public Function ReportPEInit(ByVal strDitta As String, ByVal oForm As Object, ByVal strProg As String, ByVal strSezione As String,
                                     ByVal s5 As String, ByVal n6 As Integer, ByVal nDestin As Integer, ByVal strReport As String,
                                     ByVal b9 As Boolean, ByVal s10 As String, ByVal b11 As Boolean) As Object
            nJob += 1
            CLN__STD.Registra("[REPORT] init " & strReport & " (" & strProg & "/" & strSezione & ") ditta=" & strDitta & " destination=" & nDestin & " -> job " & nJob)
            Dim a(2, 1) As Object
            a(0, 1) = nJob
            a(1, 1) = strReport
            a(2, 1) = ""
            Return a
        End Function

        Public Function PESetFormula(ByVal nJob As Integer, ByVal strNome As String, ByVal strValore As String) As Integer
            CLN__STD.Registra("[REPORT] job " & nJob & " formula " & strNome.Replace(Chr(0), "") & " = " & strValore.Replace(Chr(0), ""))
            Return 0
        End Function

        Public Function PESetSelectionFormula(ByVal nJob As Integer, ByVal strFormula As String) As Integer
            CLN__STD.Registra("[REPORT] job " & nJob & " selection " & strFormula)
            Return 0
        End Function

        ''' <summary>0: nothing printed.</summary>
        Public Function ReportPEVai(ByVal nJob As Integer) As Integer
            CLN__STD.Registra("[REPORT] job " & nJob & " print requested (no report engine in this host)")
            Return 0
        End Function

        Public Sub ReportImposta(ByVal oForm As Object)
            CLN__STD.Registra("[REPORT] print set-up requested (no report engine in this host)")
        End Sub
#End Region
    End Class
End Namespace
