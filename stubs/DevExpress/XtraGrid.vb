' Stand-in for the DevExpress grid (XtraGrid: GridControl, GridView, GridColumn) used by the forms.
' The GridControl hosts a DataGridView built from the main view's visible columns and bound through a
' BindingSource, so the BindingSource position is the focused row; the views' new-item row is drawn and made by the
' view itself (ColumnView.AllowNewItemRow). Style-only options are just stored.
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid
    Public Enum ColumnFilterMode
        Value = 0
        DisplayText = 1
    End Enum

    Public Class ControlNavigator
        Public Property Name As String = ""
    End Class

    Public Class ViewRepositoryCollection
        Inherits List(Of BaseView)
    End Class

    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Friend ReadOnly Dgv As DataGridView = New GridDgv
        Private m_oDataSource As Object
        Private m_oMainView As BaseView
        Private m_bInit As Boolean

        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator
        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection

        Public Sub New()
            With Dgv
                .Dock = DockStyle.Fill
                .AutoGenerateColumns = False
                ' Mono's own new row, bound, adds and commits rows of its own accord: the view offers the new-item row.
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToOrderColumns = False
                .MultiSelect = False
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .RowHeadersWidth = 24
                .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            End With
            Controls.Add(Dgv)
            AddHandler Dgv.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler Dgv.MouseDoubleClick, Sub(s, e) OnMouseDoubleClick(e)
        End Sub

        Public Property DataSource As Object
            Get
                Return m_oDataSource
            End Get
            Set(ByVal value As Object)
                m_oDataSource = value
                Rebind()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return m_oMainView
            End Get
            Set(ByVal value As BaseView)
                m_oMainView = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me
                Rebind()
            End Set
        End Property

        Friend Sub Rebind()
            Dim v As ColumnView = TryCast(m_oMainView, ColumnView)
            If Not m_bInit AndAlso v IsNot Nothing Then v.Bind()
        End Sub

        ' Leaving the grid (or Form.Validate) posts the value being edited into the bound row.
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            MyBase.OnValidating(e)
            Dim v As ColumnView = TryCast(m_oMainView, ColumnView)
            If v IsNot Nothing Then v.CommitEditor() : v.TogliRigaNuova(Nothing)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_bInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_bInit = False
            Rebind()
        End Sub

        ' Mono's DataGridView, but a press on the view's new-item row is the view's alone (Mono would go on to open an editor
        ' on, or click, the cell then under the pointer), and the form previews the keys a cell editor wants too (Mono gives
        ' them to the editor alone), so that the form's shortcuts, Salva riga among them, work while a cell is edited.
        Private Class GridDgv
            Inherits DataGridView

            Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
                Dim v As ColumnView = TryCast(DirectCast(Parent, GridControl).MainView, ColumnView)
                If v Is Nothing OrElse Not v.ClicRigaNuova(e) Then MyBase.OnMouseDown(e)
            End Sub

            Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
                Dim ec As IDataGridViewEditingControl = TryCast(EditingControl, IDataGridViewEditingControl)
                If m.Msg = &H100 AndAlso ec IsNot Nothing AndAlso ec.EditingControlWantsInputKey(CType(m.WParam.ToInt32(), Keys) Or ModifierKeys, False) AndAlso
                    DirectCast(Parent, GridControl).AnteprimaTasto(m) Then Return True
                Return MyBase.ProcessKeyPreview(m)
            End Function
        End Class

        Private Function AnteprimaTasto(ByRef m As Message) As Boolean
            Return MyBase.ProcessKeyPreview(m)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowSort As DevExpress.Utils.DefaultBoolean
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridColumn
        Inherits Component

        Private m_strCaption As String = "", m_strFieldName As String = ""
        Private m_bVisible As Boolean, m_nVisibleIndex As Integer = -1, m_nWidth As Integer
        Friend View As ColumnView
        Friend DgvColumn As DataGridViewColumn
        Friend nGroupIndex As Integer = -1

        Public ReadOnly Property AppearanceCell As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public Property FilterMode As DevExpress.XtraGrid.ColumnFilterMode

        Public Property Name As String = ""
        Public Property Caption As String
            Get
                Return m_strCaption
            End Get
            Set(ByVal value As String)
                m_strCaption = value
                If DgvColumn IsNot Nothing Then DgvColumn.HeaderText = value
            End Set
        End Property
        Public Property FieldName As String
            Get
                Return m_strFieldName
            End Get
            Set(ByVal value As String)
                If m_strFieldName = value Then Exit Property
                m_strFieldName = value
                Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return m_bVisible
            End Get
            Set(ByVal value As Boolean)
                If m_bVisible = value Then Exit Property
                m_bVisible = value
                Changed()
            End Set
        End Property
        ''' <summary>
        ''' Visible and VisibleIndex are independent in this stub, so setting an index of 0 or more
        ''' does not show a column whose Visible is False; in DevExpress a column is visible exactly
        ''' when its VisibleIndex is 0 or more, so setting one sets the other.
        ''' </summary>
        Public Property VisibleIndex As Integer
            Get
                Return m_nVisibleIndex
            End Get
            Set(ByVal value As Integer)
                If m_nVisibleIndex = value Then Exit Property
                m_nVisibleIndex = value
                Changed()
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return m_nWidth
            End Get
            Set(ByVal value As Integer)
                m_nWidth = value
                If DgvColumn IsNot Nothing AndAlso value > 0 Then DgvColumn.Width = value
            End Set
        End Property

        ' Grouping is shown flat: the grouped column leaves the visible columns and the rows are
        ' sorted by the group columns.
        Public Sub Group()
            If View Is Nothing Then Exit Sub
            nGroupIndex = View.Columns.Max(Function(c) c.nGroupIndex) + 1
            Visible = False
        End Sub

        Protected Sub Changed()
            If View IsNot Nothing Then View.LayoutChanged()
        End Sub

        Friend Overridable Function AllowEditColumn() As Boolean
            ' A ReadOnly column opens no editor in this stub, the same as AllowEdit False;
            ' DevExpress still opens a read-only editor there, so its text can be selected and
            ' copied.
            Return OptionsColumn.AllowEdit AndAlso Not OptionsColumn.ReadOnly
        End Function

        Friend Overridable Function CreateDgvColumn() As DataGridViewColumn
            Return New DataGridViewTextBoxColumn
        End Function

        ' Value the cell shows for the stored value (e.Value itself when unchanged).
        Friend Overridable Function DisplayValue(ByVal oValue As Object) As Object
            Return oValue
        End Function

        ' Paints the cell itself (e.Handled = True) instead of the text.
        Friend Overridable Sub PaintCell(ByVal e As DataGridViewCellPaintingEventArgs, ByVal oValue As Object)
        End Sub

        ' Edits the cell itself instead of the text editor; True when it did.
        Friend Overridable Function EditCell(ByVal oView As ColumnView, ByVal nRowHandle As Integer, ByVal bKeyboard As Boolean) As Boolean
            Return False
        End Function

        ' Out-of-range input is refused (numeric columns with a range).
        Friend Overridable Function ValidateInput(ByVal oValue As Object) As Boolean
            Return True
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)
        Private ReadOnly m_oView As ColumnView

        Friend Sub New(ByVal oView As ColumnView)
            m_oView = oView
        End Sub

        ''' <summary>
        ''' A column whose Name matches, ignoring case, is returned ahead of any whose FieldName
        ''' matches, and Nothing when neither does; the DevExpress string indexer looks a column up
        ''' by field name.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(ByVal strName As String) As GridColumn
            Get
                For Each c As GridColumn In Me
                    If String.Equals(c.Name, strName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                For Each c As GridColumn In Me
                    If String.Equals(c.FieldName, strName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public Sub AddRange(ByVal cols As GridColumn())
            For Each c As GridColumn In cols
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            MyBase.InsertItem(index, item)
            item.View = m_oView
            m_oView.LayoutChanged()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Enum ShowFilterPanelMode
        [Default] = 0
        ''' <summary>
        ''' DevExpress also has ShowAlways, which this stub lacks, and no filter panel is drawn here
        ''' whatever the value.
        ''' </summary>
        Never = 2
    End Enum

    ''' <summary>
    ''' Carries only the column in this stub; the DevExpress arguments also give the row handle and
    ''' the new value.
    ''' </summary>
    Public Class CellValueChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As GridColumn
        Public Sub New(ByVal oColumn As GridColumn)
            Column = oColumn
        End Sub
    End Class
    Public Delegate Sub CellValueChangedEventHandler(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)

    ''' <summary>
    ''' Only the newly focused column is passed here; the DevExpress arguments also give
    ''' PrevFocusedColumn.
    ''' </summary>
    Public Class FocusedColumnChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property FocusedColumn As GridColumn
        Public Sub New(ByVal oFocused As GridColumn)
            FocusedColumn = oFocused
        End Sub
    End Class
    Public Delegate Sub FocusedColumnChangedEventHandler(ByVal sender As Object, ByVal e As FocusedColumnChangedEventArgs)

    ''' <summary>
    ''' Empty in this stub, so no focused or previous row handle is passed as it is in DevExpress,
    ''' and the new row is known only through the view's FocusedRowHandle.
    ''' </summary>
    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
    End Class
    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    ''' <summary>
    ''' Only Allow is carried here; the DevExpress RowAllowEventArgs also give the row handle and
    ''' the row.
    ''' </summary>
    Public Class RowAllowEventArgs
        Inherits EventArgs
        Public Property Allow As Boolean = True
    End Class
    Public Delegate Sub RowAllowEventHandler(ByVal sender As Object, ByVal e As RowAllowEventArgs)

    ''' <summary>
    ''' Empty in this stub, so a CustomDrawCell handler gets no cell, graphics, bounds or appearance
    ''' and cannot draw or restyle the cell, unlike the DevExpress arguments, which carry all of
    ''' these.
    ''' </summary>
    Public Class RowCellCustomDrawEventArgs
        Inherits EventArgs
    End Class
    Public Delegate Sub RowCellCustomDrawEventHandler(ByVal sender As Object, ByVal e As RowCellCustomDrawEventArgs)

    Public Class ColumnViewOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private m_oGrid As GridControl
        Protected bInit As Boolean

        Public Property Name As String = ""
        Public Event DoubleClick As EventHandler

        Public Property GridControl As GridControl
            Get
                Return m_oGrid
            End Get
            Set(ByVal value As GridControl)
                If m_oGrid Is value Then Exit Property
                m_oGrid = value
                If value IsNot Nothing Then
                    AttachGrid(value)
                    If value.MainView Is Nothing Then value.MainView = Me
                End If
            End Set
        End Property

        Protected Overridable Sub AttachGrid(ByVal grid As GridControl)
            AddHandler grid.Dgv.DoubleClick, AddressOf Dgv_DoubleClick
        End Sub
        Private Sub Dgv_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            bInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            bInit = False
            If m_oGrid IsNot Nothing Then m_oGrid.Rebind()
        End Sub
    End Class

    Public Class ColumnView
        Inherits BaseView

        Friend Bs As BindingSource
        Friend bDirty As Boolean
        Private m_bBuilding As Boolean, m_bSuspendFocus As Boolean
        Private m_nLastPos As Integer = -1, m_oLastRow As Object, m_oLastCol As GridColumn, m_oFocCol As GridColumn
        Private m_drNuova As DataRow, m_aNuova As Object()

        Public Property ActiveFilterEnabled As Boolean = True
        Public ReadOnly Property OptionsFilter As New ColumnViewOptionsFilter
        Public ReadOnly Property Columns As GridColumnCollection

        Public Sub New()
            Columns = New GridColumnCollection(Me)
        End Sub

        Private ReadOnly Property Dgv As DataGridView
            Get
                Return If(GridControl Is Nothing, Nothing, GridControl.Dgv)
            End Get
        End Property

#Region "Binding and layout"
        Friend Sub Bind()
            If bInit OrElse GridControl Is Nothing Then Exit Sub
            TogliRigaNuova(Nothing)
            If Bs IsNot Nothing Then RemoveHandler Bs.CurrentChanged, AddressOf Bs_CurrentChanged
            Dgv.DataSource = Nothing
            Dim oSource As Object = GridControl.DataSource
            If oSource Is Nothing Then
                Bs = Nothing
            ElseIf TypeOf oSource Is BindingSource Then
                Bs = DirectCast(oSource, BindingSource)
            Else
                Bs = New BindingSource(oSource, "")
            End If
            bDirty = False
            BuildColumns()
            If Bs IsNot Nothing Then AddHandler Bs.CurrentChanged, AddressOf Bs_CurrentChanged
            CheckFocusedRow(False)
        End Sub

        ' Mono keeps the old position through a reset of the list (a new DataSource with fewer rows), and its grid fails on it:
        ' the position is brought within the list directly (the Position setter itself reads the old row).
        Private Shared ReadOnly fiListPos As Reflection.FieldInfo = GetType(CurrencyManager).GetField("listposition", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        Private Sub Cm_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            Dim cm As CurrencyManager = DirectCast(sender, CurrencyManager)
            If fiListPos IsNot Nothing AndAlso cm.Position >= cm.Count Then fiListPos.SetValue(cm, cm.Count - 1)
        End Sub

        Friend Sub LayoutChanged()
            If Not bInit AndAlso Not m_bBuilding AndAlso GridControl IsNot Nothing AndAlso Bs IsNot Nothing Then BuildColumns()
        End Sub

        Private Sub BuildColumns()
            If GridControl Is Nothing Then Exit Sub
            Dim nPos As Integer = If(Bs Is Nothing, -1, Bs.Position)
            m_bBuilding = True
            m_bSuspendFocus = True
            Try
                Dim props As PropertyDescriptorCollection = If(Bs Is Nothing, Nothing, Bs.GetItemProperties(Nothing))
                If Dgv.IsCurrentCellInEditMode Then Dgv.EndEdit()
                ' The DataGridView is unbound while its columns change, then bound again.
                Dgv.DataSource = Nothing
                For Each c As GridColumn In Columns
                    c.DgvColumn = Nothing
                Next
                Dgv.Columns.Clear()
                ' Only columns already in Columns are shown, so a view with none shows no data
                ' columns in this stub, while DevExpress creates a column for every field when the
                ' view has none.
                For Each c As GridColumn In Columns.Where(Function(x) x.Visible).OrderBy(Function(x) If(x.VisibleIndex < 0, Integer.MaxValue, x.VisibleIndex))
                    Dim dc As DataGridViewColumn = c.CreateDgvColumn()
                    dc.Name = c.Name
                    dc.HeaderText = c.Caption
                    ' Headers never sort the rows in this stub, whatever OptionsColumn.AllowSort
                    ' says, whereas DevExpress columns sort on a header click by default.
                    dc.SortMode = DataGridViewColumnSortMode.NotSortable
                    If c.Width > 0 Then dc.Width = c.Width
                    If props IsNot Nothing AndAlso c.FieldName <> "" AndAlso props.Find(c.FieldName, True) IsNot Nothing Then dc.DataPropertyName = props.Find(c.FieldName, True).Name
                    dc.Tag = c
                    c.DgvColumn = dc
                    Dgv.Columns.Add(dc)
                Next
                ' Grouped columns (GridColumn.Group) order the rows.
                Dim strSort As String = String.Join(",", Columns.Where(Function(x) x.nGroupIndex >= 0 AndAlso props IsNot Nothing AndAlso props.Find(x.FieldName, True) IsNot Nothing).OrderBy(Function(x) x.nGroupIndex).Select(Function(x) x.FieldName))
                If strSort <> "" AndAlso Bs.SupportsSorting Then Bs.Sort = strSort
                If Bs IsNot Nothing Then
                    ' Ahead of the grid's own handler (it was unbound above).
                    RemoveHandler Bs.CurrencyManager.ListChanged, AddressOf Cm_ListChanged
                    AddHandler Bs.CurrencyManager.ListChanged, AddressOf Cm_ListChanged
                    Dgv.DataSource = Bs
                    If nPos >= 0 AndAlso nPos < Bs.Count Then Bs.Position = nPos
                End If
            Finally
                m_bBuilding = False
                m_bSuspendFocus = False
            End Try
            ShowFocusedCell()
        End Sub

        ' Puts the DataGridView's current cell on the focused row and column.
        Private Sub ShowFocusedCell()
            If GridControl Is Nothing OrElse Bs Is Nothing Then Exit Sub
            Dim nRow As Integer = Bs.Position
            Dim c As GridColumn = If(m_oFocCol IsNot Nothing AndAlso m_oFocCol.DgvColumn IsNot Nothing, m_oFocCol, Columns.FirstOrDefault(Function(x) x.DgvColumn IsNot Nothing))
            If c Is Nothing OrElse nRow < 0 OrElse nRow >= Dgv.Rows.Count OrElse Not Dgv.Columns.Contains(c.DgvColumn) Then Exit Sub
            Try
                If Dgv.CurrentCell Is Nothing OrElse Dgv.CurrentCell.RowIndex <> nRow OrElse Dgv.CurrentCell.OwningColumn IsNot c.DgvColumn Then
                    Dgv.CurrentCell = Dgv(c.DgvColumn.Index, nRow)
                End If
            Catch ex As InvalidOperationException
                ' Called from inside a DataGridView event: moved once that event is over.
                If GridControl.IsHandleCreated Then GridControl.BeginInvoke(New MethodInvoker(AddressOf ShowFocusedCell))
            End Try
        End Sub
#End Region

#Region "DataGridView events"
        Protected Overrides Sub AttachGrid(ByVal grid As GridControl)
            MyBase.AttachGrid(grid)
            With grid.Dgv
                AddHandler .CellBeginEdit, AddressOf Dgv_CellBeginEdit
                AddHandler .CellValueChanged, AddressOf Dgv_CellValueChanged
                AddHandler .CellValidating, AddressOf Dgv_CellValidating
                AddHandler .CurrentCellChanged, AddressOf Dgv_CurrentCellChanged
                AddHandler .CellClick, AddressOf Dgv_CellClick
                AddHandler .EditingControlShowing, AddressOf Dgv_EditingControlShowing
                AddHandler .CellFormatting, AddressOf Dgv_CellFormatting
                AddHandler .CellPainting, AddressOf Dgv_CellPainting
                AddHandler .Paint, AddressOf Dgv_Paint
                AddHandler .KeyDown, AddressOf Dgv_KeyDown
            End With
        End Sub

        Private Function ColumnAt(ByVal nIndex As Integer) As GridColumn
            If nIndex < 0 OrElse nIndex >= Dgv.Columns.Count Then Return Nothing
            Return TryCast(Dgv.Columns(nIndex).Tag, GridColumn)
        End Function

        Private Sub Dgv_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs)
            Dim c As GridColumn = ColumnAt(e.ColumnIndex)
            e.Cancel = c Is Nothing OrElse Not CanEditCell(c, e.RowIndex) OrElse c.EditCell(Me, e.RowIndex, True)
        End Sub

        ' A formatted number is edited as its plain value, so that it parses back.
        Private Sub Dgv_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs)
            Dim c As GridColumn = ColumnAt(Dgv.CurrentCell.ColumnIndex)
            Dim oValue As Object = If(c Is Nothing, Nothing, GetRowCellValue(Dgv.CurrentCell.RowIndex, c.FieldName))
            If TypeOf oValue Is IFormattable AndAlso Not TypeOf oValue Is DateTime Then e.Control.Text = Convert.ToString(oValue)
        End Sub

        Private Sub Dgv_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs)
            Dim c As GridColumn = ColumnAt(e.ColumnIndex)
            If c IsNot Nothing AndAlso Dgv.IsCurrentCellInEditMode AndAlso Not c.ValidateInput(e.FormattedValue) Then e.Cancel = True
        End Sub

        Private Sub Dgv_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            Dim c As GridColumn = ColumnAt(e.ColumnIndex)
            If m_bBuilding OrElse c Is Nothing OrElse e.RowIndex < 0 Then Exit Sub
            bDirty = True
            OnCellValueChanged(New CellValueChangedEventArgs(c))
        End Sub

        Private Sub Dgv_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            If m_bBuilding OrElse Dgv.CurrentCell Is Nothing Then Exit Sub
            Dim c As GridColumn = ColumnAt(Dgv.CurrentCell.ColumnIndex)
            If c IsNot Nothing Then m_oFocCol = c
            CheckFocusedColumn()
        End Sub

        ' Check and combo cells are edited by the column itself (toggle, pick list).
        Private Sub Dgv_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
            Dim c As GridColumn = ColumnAt(e.ColumnIndex)
            If c IsNot Nothing AndAlso e.RowIndex >= 0 AndAlso CanEditCell(c, e.RowIndex) Then c.EditCell(Me, e.RowIndex, False)
        End Sub

        Private Function CanEditCell(ByVal c As GridColumn, ByVal nRow As Integer) As Boolean
            Return c.DgvColumn IsNot Nothing AndAlso c.DgvColumn.DataPropertyName <> "" AndAlso c.AllowEditColumn() AndAlso AllowEditRow(GetDataRow(nRow))
        End Function

        Private Sub Dgv_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            Dim c As GridColumn = ColumnAt(e.ColumnIndex)
            If c Is Nothing OrElse e.RowIndex < 0 Then Exit Sub
            Dim oValue As Object = c.DisplayValue(e.Value)
            If oValue IsNot e.Value Then
                e.Value = oValue
                e.FormattingApplied = True
            End If
            Dim oApp As New DevExpress.Utils.AppearanceObject
            If Not c.AppearanceCell.BackColor.IsEmpty Then oApp.BackColor = c.AppearanceCell.BackColor
            If Not c.AppearanceCell.ForeColor.IsEmpty Then oApp.ForeColor = c.AppearanceCell.ForeColor
            oApp.Font = c.AppearanceCell.Font
            FormatCell(e.RowIndex, c, oApp)
            If Not oApp.BackColor.IsEmpty Then e.CellStyle.BackColor = oApp.BackColor
            If Not oApp.ForeColor.IsEmpty Then e.CellStyle.ForeColor = oApp.ForeColor
            If oApp.Font IsNot Nothing Then e.CellStyle.Font = oApp.Font
        End Sub

        Private Sub Dgv_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
            Dim c As GridColumn = ColumnAt(e.ColumnIndex)
            If c IsNot Nothing AndAlso e.RowIndex >= 0 Then c.PaintCell(e, GetRowCellValue(e.RowIndex, c.FieldName))
        End Sub

        Private Sub Bs_CurrentChanged(ByVal sender As Object, ByVal e As EventArgs)
            CheckFocusedRow(False)
        End Sub
#End Region

#Region "Focus and events"
        Friend Sub CheckFocusedRow(ByVal bForce As Boolean)
            If m_bSuspendFocus Then Exit Sub
            Dim nPos As Integer = If(Bs Is Nothing, -1, Bs.Position)
            Dim oRow As Object = If(nPos < 0, Nothing, Bs.Current)
            If Not bForce AndAlso nPos = m_nLastPos AndAlso oRow Is m_oLastRow Then Exit Sub
            If TogliRigaNuova(oRow) Then CheckFocusedRow(bForce) : Exit Sub
            ' The row just left had edits: it is focused again while its before-update handlers run, and
            ' stays focused when they refuse it.
            If bDirty AndAlso Bs IsNot Nothing AndAlso m_nLastPos >= 0 AndAlso m_nLastPos < Bs.Count AndAlso Bs(m_nLastPos) Is m_oLastRow Then
                Dim ea As New RowAllowEventArgs
                m_bSuspendFocus = True
                Try
                    Bs.Position = m_nLastPos
                    OnBeforeRowUpdate(ea)
                    If ea.Allow Then Bs.Position = nPos
                Finally
                    m_bSuspendFocus = False
                End Try
                ShowFocusedCell()
                If Not ea.Allow Then Exit Sub
                nPos = Bs.Position
                oRow = If(nPos < 0, Nothing, Bs.Current)
            End If
            m_nLastPos = nPos
            m_oLastRow = oRow
            bDirty = False
            OnFocusedRowChanged(New FocusedRowChangedEventArgs)
        End Sub

        Private Sub CheckFocusedColumn()
            Dim c As GridColumn = FocusedColumn
            If c Is m_oLastCol Then Exit Sub
            m_oLastCol = c
            OnFocusedColumnChanged(New FocusedColumnChangedEventArgs(c))
        End Sub

        Friend Sub SuspendFocus(ByVal bSuspend As Boolean)
            m_bSuspendFocus = bSuspend
            If Not bSuspend Then CheckFocusedRow(False)
        End Sub

        ' Posts the row being edited: the before-update handlers may refuse it (Allow = False).
        Friend Function PostRow() As Boolean
            If Not bDirty Then Return True
            CommitEditor()
            Dim e As New RowAllowEventArgs
            OnBeforeRowUpdate(e)
            If e.Allow Then bDirty = False
            Return e.Allow
        End Function

        ' Ends the cell editor and the row edit, so the DataRow holds the typed values.
        Friend Sub CommitEditor()
            If Dgv IsNot Nothing AndAlso Dgv.IsCurrentCellInEditMode Then Dgv.EndEdit()
            Dim v As DataRowView = If(Bs Is Nothing OrElse Bs.Position < 0, Nothing, TryCast(Bs.Current, DataRowView))
            If v IsNot Nothing AndAlso (v.IsEdit OrElse v.IsNew) Then v.EndEdit()
        End Sub

        ''' <summary>
        ''' Empty here, and neither ColumnView nor GridView declares a FocusedRowChanged,
        ''' FocusedColumnChanged or CellValueChanged event, so unlike a DevExpress view these
        ''' changes reach only subclasses that override these methods.
        ''' </summary>
        Protected Overridable Sub OnFocusedRowChanged(ByVal e As FocusedRowChangedEventArgs)
        End Sub
        Protected Overridable Sub OnFocusedColumnChanged(ByVal e As FocusedColumnChangedEventArgs)
        End Sub
        Protected Overridable Sub OnCellValueChanged(ByVal e As CellValueChangedEventArgs)
        End Sub
        Protected Overridable Sub OnBeforeRowUpdate(ByVal e As RowAllowEventArgs)
        End Sub
        Friend Overridable Sub FormatCell(ByVal nRowHandle As Integer, ByVal c As GridColumn, ByVal oAppearance As DevExpress.Utils.AppearanceObject)
        End Sub
        Friend Overridable Function AllowEditRow(ByVal dr As DataRow) As Boolean
            Return True
        End Function
#End Region

#Region "New rows"
        ' Adds a row to the bound table (its TableNewRow handlers and column defaults fill it) and focuses it, on column c
        ' when given; Nothing when the row being left is refused.
        Friend Function AggiungiRiga(ByVal c As GridColumn) As DataRow
            Dim dv As DataView = If(Bs Is Nothing, Nothing, TryCast(Bs.List, DataView))
            If dv Is Nothing OrElse Not PostRow() Then Return Nothing
            Dim dr As DataRow = dv.Table.NewRow()
            SuspendFocus(True)
            Try
                dv.Table.Rows.Add(dr)
                For i As Integer = 0 To Bs.Count - 1
                    If DirectCast(Bs(i), DataRowView).Row Is dr Then Bs.Position = i
                Next
            Finally
                SuspendFocus(False)
            End Try
            If c IsNot Nothing Then FocusedColumn = c
            GridControl.Dgv.Focus()
            Return dr
        End Function

        ' The new-item row (GridView.OptionsView.NewItemRowPosition): drawn blank below the last row; a click on it, or Down
        ' on the last row, adds a row. That row goes again when the focus leaves it, or the grid, with the values it was made with.
        Friend Overridable Function AllowNewItemRow() As Boolean
            Return False
        End Function

        Private Sub RigaNuova(ByVal c As GridColumn)
            If Not AllowNewItemRow() Then Exit Sub
            ' On the new-item row still as it came, only the column moves.
            Dim drFoc As DataRow = GetDataRow(FocusedRowHandle)
            If drFoc IsNot Nothing AndAlso drFoc Is m_drNuova AndAlso drFoc.ItemArray.SequenceEqual(m_aNuova) Then
                If c IsNot Nothing Then FocusedColumn = c
                Exit Sub
            End If
            Dim dr As DataRow = AggiungiRiga(c)
            If dr Is Nothing Then Exit Sub
            m_drNuova = dr
            m_aNuova = dr.ItemArray
        End Sub

        ' True when the new-item row was left unchanged and is removed (oFocus: the row focused now, Nothing = none of the grid's).
        Friend Function TogliRigaNuova(ByVal oFocus As Object) As Boolean
            Dim dr As DataRow = m_drNuova
            If dr Is Nothing OrElse (TypeOf oFocus Is DataRowView AndAlso DirectCast(oFocus, DataRowView).Row Is dr) Then Return False
            m_drNuova = Nothing
            If dr.RowState <> DataRowState.Added OrElse Not dr.ItemArray.SequenceEqual(m_aNuova) Then Return False
            If Dgv.IsCurrentCellInEditMode Then Dgv.CancelEdit()
            bDirty = False
            dr.Table.Rows.Remove(dr)
            Return True
        End Function

        Private Function RigaNuovaRect() As Rectangle
            If Bs Is Nothing OrElse Not AllowNewItemRow() Then Return Rectangle.Empty
            Dim nTop As Integer = If(Dgv.ColumnHeadersVisible, Dgv.ColumnHeadersHeight, 0)
            If Dgv.Rows.Count > 0 Then nTop = Dgv.GetRowDisplayRectangle(Dgv.Rows.Count - 1, False).Bottom
            If nTop <= 0 Then Return Rectangle.Empty
            Return New Rectangle(0, nTop, Dgv.ClientSize.Width, Dgv.RowTemplate.Height)
        End Function

        Private Sub Dgv_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim rc As Rectangle = RigaNuovaRect()
            If rc.IsEmpty Then Exit Sub
            For Each dc As DataGridViewColumn In Dgv.Columns
                Dim rcC As Rectangle = Dgv.GetColumnDisplayRectangle(dc.Index, False)
                If rcC.IsEmpty Then Continue For
                e.Graphics.FillRectangle(SystemBrushes.Window, rcC.Left, rc.Top, rcC.Width - 1, rc.Height - 1)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, rcC.Left - 1, rc.Top - 1, rcC.Width, rc.Height)
            Next
            If Dgv.RowHeadersVisible Then TextRenderer.DrawText(e.Graphics, "*", Dgv.Font, New Rectangle(0, rc.Top, Dgv.RowHeadersWidth, rc.Height), SystemColors.ControlText)
        End Sub

        ' A press on the new-item row adds the row, its pressed column focused, and goes no further; False when it is elsewhere.
        Friend Function ClicRigaNuova(ByVal e As MouseEventArgs) As Boolean
            If Not RigaNuovaRect().Contains(e.Location) Then Return False
            Dim dc As DataGridViewColumn = Dgv.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(x) Dgv.GetColumnDisplayRectangle(x.Index, False).Contains(e.X, Dgv.ColumnHeadersHeight))
            If Dgv.EndEdit() Then RigaNuova(If(dc Is Nothing, Nothing, TryCast(dc.Tag, GridColumn)))
            Return True
        End Function

        Private Sub Dgv_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode <> Keys.Down OrElse e.Modifiers <> Keys.None OrElse Bs Is Nothing OrElse Bs.Position <> Bs.Count - 1 OrElse Not AllowNewItemRow() Then Exit Sub
            RigaNuova(FocusedColumn)
            e.Handled = True
        End Sub
#End Region

#Region "Rows and cells"
        Public ReadOnly Property RowCount As Integer
            Get
                Return If(Bs Is Nothing, 0, Bs.Count)
            End Get
        End Property

        ' Groups are shown flat, so every data row is a visible row.
        Public ReadOnly Property DataRowCount As Integer
            Get
                Return RowCount
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                Return If(Bs Is Nothing, -1, Bs.Position)
            End Get
            Set(ByVal value As Integer)
                If Bs Is Nothing OrElse value = Bs.Position OrElse Not PostRow() Then Exit Property
                Bs.Position = value
                ShowFocusedCell()
            End Set
        End Property

        Public Property FocusedColumn As GridColumn
            Get
                If m_oFocCol Is Nothing Then Return Columns.Where(Function(x) x.Visible).OrderBy(Function(x) If(x.VisibleIndex < 0, Integer.MaxValue, x.VisibleIndex)).FirstOrDefault()
                Return m_oFocCol
            End Get
            Set(ByVal value As GridColumn)
                m_oFocCol = value
                ShowFocusedCell()
                CheckFocusedColumn()
            End Set
        End Property

        Public Function GetDataRow(ByVal nRowHandle As Integer) As DataRow
            If Bs Is Nothing OrElse nRowHandle < 0 OrElse nRowHandle >= Bs.Count Then Return Nothing
            Dim v As DataRowView = TryCast(Bs(nRowHandle), DataRowView)
            Return If(v Is Nothing, Nothing, v.Row)
        End Function

        Private Function FieldOf(ByVal strName As String) As String
            Dim c As GridColumn = Columns(strName)
            Return If(c Is Nothing, strName, c.FieldName)
        End Function

        Public Function GetRowCellValue(ByVal nRowHandle As Integer, ByVal oColumn As GridColumn) As Object
            Return GetRowCellValue(nRowHandle, oColumn.FieldName)
        End Function
        Public Function GetRowCellValue(ByVal nRowHandle As Integer, ByVal strFieldName As String) As Object
            Dim dr As DataRow = GetDataRow(nRowHandle)
            If dr Is Nothing OrElse Not dr.Table.Columns.Contains(strFieldName) Then Return Nothing
            Return dr(strFieldName)
        End Function

        Public Function GetFocusedRowCellValue(ByVal oColumn As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, oColumn.FieldName)
        End Function

        Public Sub SetRowCellValue(ByVal nRowHandle As Integer, ByVal strName As String, ByVal oValue As Object)
            Dim dr As DataRow = GetDataRow(nRowHandle), strField As String = FieldOf(strName)
            If dr Is Nothing OrElse Not dr.Table.Columns.Contains(strField) Then Exit Sub
            If nRowHandle = FocusedRowHandle AndAlso Dgv IsNot Nothing AndAlso Dgv.IsCurrentCellInEditMode Then Dgv.CancelEdit()
            dr(strField) = If(oValue, DBNull.Value)
            If Dgv IsNot Nothing AndAlso nRowHandle < Dgv.Rows.Count Then Dgv.InvalidateRow(nRowHandle)
            If nRowHandle = FocusedRowHandle Then bDirty = True
            Dim c As GridColumn = Columns(strName)
            If c IsNot Nothing Then OnCellValueChanged(New CellValueChangedEventArgs(c))
        End Sub

        Public Sub SetFocusedRowCellValue(ByVal oColumn As GridColumn, ByVal oValue As Object)
            If oColumn IsNot Nothing Then SetRowCellValue(FocusedRowHandle, oColumn.Name, oValue)
        End Sub
#End Region
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum GroupFooterShowMode
        Hidden = 0
        VisibleIfExpanded = 1
    End Enum
    ''' <summary>
    ''' There is no Top member here, and AllowNewItemRow treats any value other than None as a row
    ''' drawn at the bottom; DevExpress also offers Top, which puts the new-item row above the data
    ''' rows.
    ''' </summary>
    Public Enum NewItemRowPosition
        None = 0
        Bottom = 2
    End Enum

    Public Class GridOptionsCustomization
        Public Property AllowRowSizing As Boolean
    End Class
    Public Class GridOptionsNavigation
        ''' <summary>
        ''' Stored only: Enter keeps the DataGridView's own move to the cell below in this stub,
        ''' whereas DevExpress moves to the next column when this is True.
        ''' </summary>
        Public Property EnterMoveNextColumn As Boolean
        Public Property UseTabKey As Boolean = True
    End Class
    Public Class GridOptionsSelection
        ''' <summary>
        ''' Stored only: this stub shows the DataGridView's own cell selection, not the focused-row
        ''' appearance that DevExpress applies when this is True.
        ''' </summary>
        Public Property EnableAppearanceFocusedRow As Boolean = True
    End Class
    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property ShowFooter As Boolean
        ''' <summary>
        ''' No group panel is ever drawn in this stub, whatever this says; DevExpress shows one
        ''' above the column headers when True, which is its default.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
    End Class
    Public Class GridViewAppearances
        Public ReadOnly Property FocusedCell As New DevExpress.Utils.AppearanceObject
    End Class

    Public Class GridView
        Inherits ColumnView

        Public Event CustomDrawCell As RowCellCustomDrawEventHandler
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public Property CustomizationFormBounds As Rectangle
        Public Property GroupFooterShowMode As GroupFooterShowMode
        ''' <summary>
        ''' Stored only, as is RowHeight: the DataGridView's rows keep their own height, while
        ''' DevExpress sizes the rows by these two values.
        ''' </summary>
        Public Property MinRowHeight As Integer
        Public Property RowHeight As Integer
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView

        ' Horizontal scroll position of the columns.
        Public Property LeftCoord As Integer
            Get
                Return If(GridControl Is Nothing, 0, GridControl.Dgv.HorizontalScrollingOffset)
            End Get
            Set(ByVal value As Integer)
                If GridControl IsNot Nothing Then GridControl.Dgv.HorizontalScrollingOffset = value
            End Set
        End Property

        Friend Overrides Function AllowNewItemRow() As Boolean
            Return OptionsView.NewItemRowPosition <> NewItemRowPosition.None
        End Function

        ' Groups are shown flat (see GridColumn.Group): every row is always visible.
        Public Sub ExpandAllGroups()
        End Sub

        Friend Overrides Sub FormatCell(ByVal nRowHandle As Integer, ByVal c As GridColumn, ByVal oAppearance As DevExpress.Utils.AppearanceObject)
            ' Raised once for each cell being formatted, before it is painted, with empty
            ' arguments, and the row, column and appearance passed in are ignored; DevExpress
            ' raises CustomDrawCell while drawing each cell and lets the handler paint it.
            RaiseEvent CustomDrawCell(Me, New RowCellCustomDrawEventArgs)
        End Sub
    End Class
End Namespace
