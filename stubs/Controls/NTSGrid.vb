' Stand-in for the host framework's grid controls (NTSGrid, NTSGridView, NTSGridColumn), built on the
' grid stand-in in stubs/DevExpress/XtraGrid.vb: read-only switches, current-row helpers (new, delete,
' restore), column set-up (caption, format, length, range, check and combo columns).
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace SytaVan
    Public Class NTSGrid
        Inherits DevExpress.XtraGrid.GridControl
    End Class

    Public Class NTSGridView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView

        Private m_oMenu As CLE__MENU
        Private m_strBackColorCol As String = ""

        Public Event NTSBeforeRowUpdate As RowAllowEventHandler
        Public Event NTSFocusedRowChanged As FocusedRowChangedEventHandler
        Public Event NTSFocusedColumnChanged As FocusedColumnChangedEventHandler
        Public Event NTSCellValueChanged As CellValueChangedEventHandler

        ' False = read-only grid (rows can still be browsed).
        Public Property Enabled As Boolean = True
        Public Property NTSAllowDelete As Boolean = True
        Public Property NTSAllowInsert As Boolean = True
        Public Property NTSAllowUpdate As Boolean = True
        Public Property NTSMenuContext As Object

        Public ReadOnly Property Focused As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.ContainsFocus
            End Get
        End Property

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String)
            m_oMenu = oMenu
        End Sub

        ' The row's back colour is the ARGB value held in this column of the bound data.
        Public Sub AddColumnBackColor(ByVal strColumn As String)
            m_strBackColorCol = strColumn
        End Sub

        ' DataRow of the focused row, Nothing when there is none.
        Public Function NTSGetCurrentDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function

        ' Adds a row to the bound data and focuses it (strColumn: column to focus, "" = first one).
        Public Sub NTSNuovo(ByVal strColumn As String)
            If Not NTSAllowInsert OrElse Not Enabled Then Exit Sub
            Dim c As GridColumn = If(strColumn = "", Nothing, Columns(strColumn))
            If c Is Nothing Then c = Columns.Where(Function(x) x.Visible AndAlso x.AllowEditColumn()).OrderBy(Function(x) If(x.VisibleIndex < 0, Integer.MaxValue, x.VisibleIndex)).FirstOrDefault()
            If AggiungiRiga(c) IsNot Nothing Then bDirty = True
        End Sub

        ' The new-item row is offered only where rows may be added.
        Friend Overrides Function AllowNewItemRow() As Boolean
            Return MyBase.AllowNewItemRow() AndAlso NTSAllowInsert AndAlso Enabled
        End Function

        Private Function Conferma(ByVal bAsk As Boolean, ByVal strMsg As String) As Boolean
            If Not bAsk OrElse m_oMenu Is Nothing Then Return True
            Return m_oMenu.App.MsgBoxInfoYesNo_DefNo(strMsg) = DialogResult.Yes
        End Function

        ' Deletes the focused row from the bound data; True when deleted.
        Public Function NTSDeleteRigaCorrente(ByVal bs As BindingSource, ByVal bAsk As Boolean, ByVal oParam As Object) As Boolean
            If NTSGetCurrentDataRow() Is Nothing OrElse Not NTSAllowDelete OrElse Not Enabled Then Return False
            If Not Conferma(bAsk, "Eliminare la riga corrente?") Then Return False
            If GridControl IsNot Nothing AndAlso GridControl.Dgv.IsCurrentCellInEditMode Then GridControl.Dgv.CancelEdit()
            bDirty = False
            If bs Is Nothing Then bs = Me.Bs
            Dim nPos As Integer = bs.Position
            bs.RemoveCurrent()
            ' The row that took the deleted one's place gets the focus.
            If bs.Count > 0 Then FocusedRowHandle = Math.Min(nPos, bs.Count - 1)
            Return True
        End Function

        ' Before the caller restores the focused row: asks, then posts the editor so the row can be rejected.
        Public Function NTSRipristinaRigaCorrenteBefore(ByVal bs As BindingSource, ByVal bAsk As Boolean) As Boolean
            If NTSGetCurrentDataRow() Is Nothing Then Return False
            If Not Conferma(bAsk, "Ripristinare la riga corrente?") Then Return False
            If GridControl IsNot Nothing AndAlso GridControl.Dgv.IsCurrentCellInEditMode Then GridControl.Dgv.CancelEdit()
            CommitEditor()
            bDirty = False
            Return True
        End Function

        ' After the restore: shows the restored values and refreshes the focused row.
        Public Sub NTSRipristinaRigaCorrenteAfter()
            bDirty = False
            If Bs IsNot Nothing Then Bs.ResetBindings(False)
            CheckFocusedRow(True)
        End Sub

        Friend Overrides Function AllowEditRow(ByVal dr As DataRow) As Boolean
            If Not Enabled OrElse dr Is Nothing Then Return False
            Return NTSAllowUpdate OrElse (NTSAllowInsert AndAlso (dr.RowState = DataRowState.Added OrElse dr.RowState = DataRowState.Detached))
        End Function

        Friend Overrides Sub FormatCell(ByVal nRowHandle As Integer, ByVal c As GridColumn, ByVal oAppearance As DevExpress.Utils.AppearanceObject)
            Dim dr As DataRow = GetDataRow(nRowHandle)
            If m_strBackColorCol <> "" AndAlso dr IsNot Nothing AndAlso dr.Table.Columns.Contains(m_strBackColorCol) Then
                Dim nArgb As Integer
                If Integer.TryParse(Convert.ToString(dr(m_strBackColorCol)), nArgb) Then oAppearance.BackColor = Color.FromArgb(nArgb)
            End If
            MyBase.FormatCell(nRowHandle, c, oAppearance)
        End Sub

        Protected Overrides Sub OnBeforeRowUpdate(ByVal e As RowAllowEventArgs)
            MyBase.OnBeforeRowUpdate(e)
            RaiseEvent NTSBeforeRowUpdate(Me, e)
        End Sub
        Protected Overrides Sub OnFocusedRowChanged(ByVal e As FocusedRowChangedEventArgs)
            MyBase.OnFocusedRowChanged(e)
            RaiseEvent NTSFocusedRowChanged(Me, e)
        End Sub
        Protected Overrides Sub OnFocusedColumnChanged(ByVal e As FocusedColumnChangedEventArgs)
            MyBase.OnFocusedColumnChanged(e)
            RaiseEvent NTSFocusedColumnChanged(Me, e)
        End Sub
        Protected Overrides Sub OnCellValueChanged(ByVal e As CellValueChangedEventArgs)
            MyBase.OnCellValueChanged(e)
            RaiseEvent NTSCellValueChanged(Me, e)
        End Sub
    End Class

    Public Class NTSGridColumn
        Inherits GridColumn

        Private m_strTipo As String = ""
        Private m_strFormat As String = ""
        Private m_nMaxLen As Integer
        Private m_bRange As Boolean, m_dMin As Decimal, m_dMax As Decimal
        Private m_strChecked As String, m_strUnchecked As String
        Private m_dtCombo As DataTable, m_strDisplay As String, m_strValue As String
        Private m_nTabe As Integer

        ' False = the column's cells cannot be edited.
        Public Property Enabled As Boolean = True
        Public Property NTSForzaVisZoom As Boolean
        Public Property NTSRepositoryComboBox As Object
        Public Property NTSRepositoryItemCheck As Object
        Public Property NTSRepositoryItemMemo As Object
        Public Property NTSRepositoryItemText As Object

        Private Sub SetParam(ByVal strTipo As String, ByVal strCaption As String)
            m_strTipo = strTipo
            Caption = strCaption
            Changed()
        End Sub

        Public Sub NTSSetParamSTR(ByVal oMenu As CLE__MENU, ByVal strCaption As String, Optional ByVal nMaxLen As Integer = 0, Optional ByVal bAllowEmpty As Boolean = True, Optional ByVal bMemo As Boolean = False)
            m_nMaxLen = nMaxLen
            SetParam("STR", strCaption)
        End Sub

        Public Sub NTSSetParamSTRTabe(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nTabe As Integer, ByVal bAllowEmpty As Boolean)
            m_nTabe = nTabe
            SetParam("STR", strCaption)
        End Sub

        ' strFormat: .NET numeric format ("0", "#,##0.00" ...); the range applies when dMax > dMin.
        Public Sub NTSSetParamNUM(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strFormat As String, Optional ByVal nMaxLen As Integer = 0, Optional ByVal dMin As Decimal = 0, Optional ByVal dMax As Decimal = 0)
            m_strFormat = strFormat
            m_nMaxLen = nMaxLen
            m_bRange = dMax > dMin
            m_dMin = dMin
            m_dMax = dMax
            SetParam("NUM", strCaption)
        End Sub

        Public Sub NTSSetParamNUMTabe(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nTabe As Integer)
            m_nTabe = nTabe
            m_strFormat = "0"
            SetParam("NUM", strCaption)
        End Sub

        Public Sub NTSSetParamDATA(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal bAllowEmpty As Boolean)
            m_strFormat = "d"
            SetParam("DATA", strCaption)
        End Sub

        ' Check column: ticked stores strChecked, unticked strUnchecked.
        Public Sub NTSSetParamCHK(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strChecked As String, ByVal strUnchecked As String)
            m_strChecked = strChecked
            m_strUnchecked = strUnchecked
            SetParam("CHK", strCaption)
        End Sub

        ' Combo column: shows dt(strDisplay) for the stored code dt(strValue).
        Public Sub NTSSetParamCMB(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal dt As DataTable, ByVal strDisplay As String, ByVal strValue As String)
            m_dtCombo = dt
            m_strDisplay = strDisplay
            m_strValue = strValue
            SetParam("CMB", strCaption)
        End Sub

        Friend Overrides Function AllowEditColumn() As Boolean
            Return Enabled AndAlso MyBase.AllowEditColumn()
        End Function

        Friend Overrides Function CreateDgvColumn() As DataGridViewColumn
            Dim dc As New DataGridViewTextBoxColumn With {.ReadOnly = (m_strTipo = "CHK")}
            If m_strTipo = "NUM" Then dc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            If m_strTipo = "STR" AndAlso m_nMaxLen > 0 Then dc.MaxInputLength = m_nMaxLen
            Return dc
        End Function

        ' Check cells show ticked for the checked value; combo cells show the text of the stored code.
        Friend Overrides Function DisplayValue(ByVal oValue As Object) As Object
            If m_strFormat <> "" AndAlso TypeOf oValue Is IFormattable Then Return DirectCast(oValue, IFormattable).ToString(m_strFormat, Nothing)
            If m_strTipo <> "CMB" OrElse m_dtCombo Is Nothing Then Return oValue
            For Each dr As DataRow In m_dtCombo.Rows
                If Convert.ToString(dr(m_strValue)) = Convert.ToString(oValue) Then Return Convert.ToString(dr(m_strDisplay))
            Next
            Return oValue
        End Function

        Friend Overrides Sub PaintCell(ByVal e As DataGridViewCellPaintingEventArgs, ByVal oValue As Object)
            If m_strTipo <> "CHK" Then Exit Sub
            e.PaintBackground(e.ClipBounds, (e.State And DataGridViewElementStates.Selected) <> 0)
            Dim rc As New Rectangle(e.CellBounds.Left + (e.CellBounds.Width - 13) \ 2, e.CellBounds.Top + (e.CellBounds.Height - 13) \ 2, 13, 13)
            ControlPaint.DrawCheckBox(e.Graphics, rc, If(Convert.ToString(oValue) = m_strChecked, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
            e.Handled = True
        End Sub

        ' Check cells toggle between the two values; combo cells open the list of texts to pick from.
        Friend Overrides Function EditCell(ByVal oView As ColumnView, ByVal nRowHandle As Integer, ByVal bKeyboard As Boolean) As Boolean
            Dim strCol As String = If(Name <> "", Name, FieldName)
            Select Case m_strTipo
                Case "CHK"
                    Dim bChecked As Boolean = Convert.ToString(oView.GetRowCellValue(nRowHandle, FieldName)) = m_strChecked
                    oView.SetRowCellValue(nRowHandle, strCol, If(bChecked, m_strUnchecked, m_strChecked))
                Case "CMB"
                    If m_dtCombo Is Nothing OrElse oView.GridControl Is Nothing Then Return True
                    Dim dgv As DataGridView = oView.GridControl.Dgv
                    Dim cms As New ContextMenuStrip
                    For Each dr As DataRow In m_dtCombo.Rows
                        Dim oCode As Object = dr(m_strValue)
                        cms.Items.Add(Convert.ToString(dr(m_strDisplay)), Nothing, Sub(s, e) oView.SetRowCellValue(nRowHandle, strCol, oCode))
                    Next
                    Dim rc As Rectangle = dgv.GetCellDisplayRectangle(DgvColumn.Index, nRowHandle, False)
                    cms.Show(dgv, rc.Left, rc.Bottom)
                Case Else
                    Return False
            End Select
            Return True
        End Function

        Friend Overrides Function ValidateInput(ByVal oValue As Object) As Boolean
            Dim d As Decimal
            If Not m_bRange OrElse Not Decimal.TryParse(Convert.ToString(oValue), d) Then Return True
            Return d >= m_dMin AndAlso d <= m_dMax
        End Function
    End Class
End Namespace
