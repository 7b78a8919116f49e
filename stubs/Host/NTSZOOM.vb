' Stand-in for the host framework's look-up windows NTSZOOM ("zoom"): a plain pick list over the table or
' query the zoom names, for the current company, with the filter the caller builds.
Namespace SytaVan
    Public Class NTSZOOM
        ''' <summary>In: the current code; out: the code chosen (unchanged when cancelled).</summary>
        Public Shared strIn As String = ""
        ''' <summary>Set by a test: picks taken in order instead of showing the list. An Integer is a row index
        ''' (-1 = cancel), an Integer() the rows ticked (ZOOMMATRICOLE), a String the code chosen; empty queue = cancel.</summary>
        Public Shared Property ScelteTest As Queue(Of Object)

        Public Shared Sub ZoomStrIn(ByVal strZoom As String, ByVal strDitta As String, ByVal oPatb As CLE__PATB)
            Dim oMenu As New CLE__MENU(CLE__APP.Corrente)
            strZoom = strZoom.ToUpper
            If strDitta = "" Then strDitta = CLE__APP.Corrente.Ditta
            Dim strTab As String = ""
            Dim strSql As String = ""
            Dim strFiltro As String = ""
            Dim args As New List(Of Object) From {strDitta}
            Select Case strZoom
                Case "ZOOMORGANIG", "ZOOMCALENDARIO" : strTab = "organig"
                Case "ZOOMCHIAMATE" : strTab = "nnchiam"
                Case "ZOOMLEADS", "ZOOMARTICO", "ZOOMANAGRA", "ZOOMCOMMESS", "ZOOMTABTCHI", "ZOOMTABPROB", "ZOOMTABPERV", "ZOOMTABMSOS", "ZOOMTABCENA", "ZOOMTABCFAM", "ZOOMTABTACO" : strTab = strZoom.Substring(4).ToLower
                Case "ZOOMTESTATECONTRATTI" : strTab = "nncontras" : strFiltro = oPatb.strAlfpar
                Case "ZOOMTESTATEPREPAGATI" : strTab = "nnprepag" : strFiltro = oPatb.strAlfpar
                Case "ZOOMTESTMAG" : strTab = "testmag" : strFiltro = oPatb.strDescr
                Case "ZOOMTESTORD" : strTab = "testord" : strFiltro = oPatb.strDescr
                Case "ZOOMTESTOFF" : strSql = oPatb.strDescr : args.Add(oPatb.lContoCF)
                Case "ZOOMMATRICOLE" : strSql = oPatb.strCodPdc : args.Add(oPatb.lContoCF) : args.Add(CLN__STD.NTSCStr(oPatb.strCodart)) : args.Add(oPatb.lCoddest)
                Case "ZOOMSCHEDEARTMATR"
                    Dim s() As String = oPatb.strTipo.Split(";"c)
                    strTab = If(s(0) = "BNMGSCHE", "movmag", "nnmatrics")
                    If s(0) = "BNVEBOLL" AndAlso s.Length > 1 AndAlso s(1).Trim <> "" Then strFiltro = "rl_codart = @p1" : args.Add(s(1).Trim)
                    ' the stock history: the movements of the request's article (fields 7-8) and serial (fields 11-12) ranges
                    If s(0) = "BNMGSCHE" Then strFiltro = "mm_codart BETWEEN @p1 AND @p2 AND mm_matric BETWEEN @p3 AND @p4" : args.AddRange({s(7), s(8), s(11), s(12)})
                Case "ZOOMCALOP" : strTab = "tabcale"
                Case Else
                    Throw New ArgumentException("Zoom " & strZoom & " is not known to this host.")
            End Select
            If strSql = "" Then
                Dim lCol As List(Of String) = oMenu.Colonne(strTab)
                If lCol.Count < 2 Then Throw New InvalidOperationException("Zoom " & strZoom & ": table " & strTab & " not found.")
                If strTab = "organig" Then
                    ' staff ("I") or a lead's people ("L", lContoCF = lead), where the table has those columns
                    Dim strColTipo As String = lCol.FirstOrDefault(Function(c) c.ToLower.EndsWith("_tipo"))
                    Dim strColLead As String = lCol.FirstOrDefault(Function(c) c.ToLower.EndsWith("codlead") OrElse c.ToLower.EndsWith("_conto"))
                    If strColTipo IsNot Nothing AndAlso oPatb.strTipo.Trim <> "" Then strFiltro = strColTipo & " = @p1" : args.Add(oPatb.strTipo.Trim)
                    If strColLead IsNot Nothing AndAlso oPatb.lContoCF <> 0 Then
                        strFiltro &= If(strFiltro = "", "", " AND ") & strColLead & " = @p" & args.Count : args.Add(oPatb.lContoCF)
                    End If
                End If
                strSql = "SELECT * FROM " & strTab & " WHERE " & strTab & "." & lCol(0) & " = @p0" &
                         If(CLN__STD.NTSCStr(strFiltro).Trim <> "", " AND (" & strFiltro & ")", "") & " ORDER BY " & lCol(1)
            ElseIf strZoom <> "ZOOMMATRICOLE" AndAlso strZoom <> "ZOOMTESTOFF" Then
                args.Clear()
            End If
            Dim dt As DataTable = oMenu.Riempi(New DataTable(If(strZoom = "ZOOMMATRICOLE", "NNMATRICS", strTab.ToUpper)), strSql, args.ToArray)
            Dim bMulti As Boolean = (strZoom = "ZOOMMATRICOLE")
            If bMulti AndAlso Not dt.Columns.Contains("xx_seleziona") Then dt.Columns.Add("xx_seleziona", GetType(String)).DefaultValue = "N"
            If bMulti Then
                For Each r As DataRow In dt.Rows
                    r("xx_seleziona") = "N"
                Next
            End If
            Dim nCol As Integer = If(dt.Columns.Count > 1, 1, 0)

            Dim lScelte As List(Of Integer) = Scegli(strZoom, dt, nCol, bMulti)

            Select Case strZoom
                Case "ZOOMTESTMAG", "ZOOMTESTORD", "ZOOMTESTOFF"
                    oPatb.oParam = Nothing
                    If lScelte Is Nothing Then Return
                    Dim dtOut As DataTable = dt.Clone()
                    dtOut.ImportRow(dt.Rows(lScelte(0)))
                    oPatb.oParam = dtOut
                Case "ZOOMMATRICOLE"
                    oPatb.oParam = Nothing
                    If lScelte Is Nothing Then Return
                    For Each i As Integer In lScelte
                        dt.Rows(i)("xx_seleziona") = "S"
                    Next
                    Dim ds As New DataSet
                    ds.Tables.Add(dt)
                    oPatb.oParam = ds
                Case "ZOOMSCHEDEARTMATR"
                    oPatb.strOut = ""
                    If lScelte Is Nothing OrElse strTab = "movmag" Then Return
                    Dim r As DataRow = dt.Rows(lScelte(0))
                    oPatb.strOut = CLN__STD.NTSCStr(r("rl_matric")) & ";" & CLN__STD.NTSCStr(r("rl_codart")) & ";"
                Case Else
                    If lScelte Is Nothing Then Return
                    strIn = CLN__STD.NTSCStr(dt.Rows(lScelte(0))(nCol))
                    oPatb.strOut = strIn
            End Select
        End Sub

        ' The rows chosen (Nothing = cancelled): from the test's preset, else from the pick-list window.
        Private Shared Function Scegli(ByVal strZoom As String, ByVal dt As DataTable, ByVal nCol As Integer, ByVal bMulti As Boolean) As List(Of Integer)
            If ScelteTest IsNot Nothing Then
                Dim o As Object = If(ScelteTest.Count > 0, ScelteTest.Dequeue(), -1)
                Dim l As New List(Of Integer)
                If TypeOf o Is Integer() Then
                    l.AddRange(CType(o, Integer()))
                ElseIf TypeOf o Is String Then
                    For i As Integer = 0 To dt.Rows.Count - 1
                        If CLN__STD.NTSCStr(dt.Rows(i)(nCol)).Trim = CStr(o).Trim Then l.Add(i) : Exit For
                    Next
                ElseIf CInt(o) >= 0 AndAlso CInt(o) < dt.Rows.Count Then
                    l.Add(CInt(o))
                End If
                Console.WriteLine("[ZOOM] " & strZoom & " (" & dt.Rows.Count & " rows) -> " & If(l.Count = 0, "cancel", String.Join(",", l)))
                Return If(l.Count = 0, Nothing, l)
            End If

            Using f As New Form, gr As New DataGridView, pn As New Panel, bOk As New Button, bAnn As New Button
                f.Text = strZoom : f.ClientSize = New Size(700, 420) : f.StartPosition = FormStartPosition.CenterScreen
                gr.Dock = DockStyle.Fill : gr.AllowUserToAddRows = False : gr.AllowUserToDeleteRows = False
                gr.SelectionMode = DataGridViewSelectionMode.FullRowSelect : gr.MultiSelect = False : gr.ReadOnly = Not bMulti
                If bMulti Then gr.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "xx_seleziona", .DataPropertyName = "xx_seleziona", .HeaderText = "Sel.", .TrueValue = "S", .FalseValue = "N"})
                gr.DataSource = dt
                pn.Dock = DockStyle.Bottom : pn.Height = 36
                bOk.Text = "OK" : bOk.SetBounds(520, 6, 80, 25) : bOk.DialogResult = DialogResult.OK
                bAnn.Text = "Annulla" : bAnn.SetBounds(610, 6, 80, 25) : bAnn.DialogResult = DialogResult.Cancel
                pn.Controls.AddRange(New Control() {bOk, bAnn})
                f.Controls.Add(gr) : f.Controls.Add(pn)
                f.AcceptButton = bOk : f.CancelButton = bAnn
                AddHandler gr.CellDoubleClick, Sub(s, e) If Not bMulti AndAlso e.RowIndex >= 0 Then f.DialogResult = DialogResult.OK
                AddHandler gr.DataBindingComplete,
                    Sub(s, e)
                        For Each c As DataGridViewColumn In gr.Columns
                            c.ReadOnly = Not (bMulti AndAlso c.Name = "xx_seleziona")
                        Next
                        For Each rw As DataGridViewRow In gr.Rows
                            If strIn.Trim <> "" AndAlso CLN__STD.NTSCStr(CType(rw.DataBoundItem, DataRowView)(nCol)).Trim = strIn.Trim Then gr.CurrentCell = rw.Cells(nCol)
                        Next
                    End Sub
                If f.ShowDialog() <> DialogResult.OK Then Return Nothing
                gr.EndEdit()
                Dim l As New List(Of Integer)
                If bMulti Then
                    ' the row ticked last is still in edit; a tick is stored as the column's "S" or, on Mono, as the Boolean shown
                    For i As Integer = 0 To dt.Rows.Count - 1
                        dt.Rows(i).EndEdit()
                        If {"S", Boolean.TrueString}.Contains(CLN__STD.NTSCStr(dt.Rows(i)("xx_seleziona"))) Then l.Add(i)
                    Next
                ElseIf gr.CurrentRow IsNot Nothing Then
                    l.Add(dt.Rows.IndexOf(CType(gr.CurrentRow.DataBoundItem, DataRowView).Row))
                End If
                Return If(l.Count = 0, Nothing, l)
            End Using
        End Function
    End Class
End Namespace
