' Stand-in for the host framework's NTS* controls (the surrounding business program's control library,
' not available here), built on Windows Forms: editors with "table.column" binding, ValidatedAndChanged
' and database value (NTSTextDB), check/option boxes with stored values, combos, panels, tabs and bars.
' The grid controls are in NTSGrid.vb.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository

Namespace SytaVan

#Region "Editors"
    ' Common text editor: EditValue is what the binding reads and writes; a changed value is written to the bound
    ' row and ValidatedAndChanged fires, when the user leaves the control or when code sets it while the control
    ' has no focus (after the form exists).
    Public Class NTSTextEditBase
        Inherits TextBox

        Public Event ValidatedAndChanged As EventHandler
        Private strAccepted As String = ""
        Private strOldEdit As String = ""
        Private bSilent As Boolean
        ' True while the control writes its value to the bound row (what the row shows back is not a new value).
        Friend bScrive As Boolean

        Public Property NTSDbField As String = ""
        Public Property NTSOldValue As String = ""
        Public Property NTSForzaVisZoom As Boolean

        ' Value before the last change that raised ValidatedAndChanged (used to revert).
        Public ReadOnly Property OldEditValue As Object
            Get
                Return strOldEdit
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = FormatText(value)
                If bSilent Then Return
                Dim f As Form = FindForm()
                If f Is Nothing OrElse Not f.IsHandleCreated Then
                    strAccepted = MyBase.Text
                ElseIf Not Focused Then
                    Conferma()
                End If
            End Set
        End Property

        ' Value as the binding sees it; set by the binding without raising ValidatedAndChanged.
        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return GetValue()
            End Get
            Set(ByVal value As Object)
                bSilent = True
                Try
                    Text = ValueToText(value)
                Finally
                    bSilent = False
                End Try
                If Not bScrive Then strAccepted = MyBase.Text
            End Set
        End Property

        ' Writes the value through to the bound data column, then reports the change like Text does.
        Public Property NTSTextDB As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                bSilent = True
                Try
                    Text = value
                Finally
                    bSilent = False
                End Try
                ScriviRiga()
                If Not Focused Then CheckChanged()
            End Set
        End Property

        Protected Overridable Function FormatText(ByVal strValue As String) As String
            Return If(strValue, "")
        End Function
        Protected Overridable Function ValueToText(ByVal oValue As Object) As String
            If oValue Is Nothing OrElse IsDBNull(oValue) Then Return ""
            Return oValue.ToString
        End Function
        Protected Overridable Function GetValue() As Object
            Return Text
        End Function

        ' Whether the text is a value the control takes (checked when the user leaves it).
        Protected Overridable Function ValoreValido() As Boolean
            Return True
        End Function

        ' Writes the value to the bound row and shows what the row then holds.
        Private Sub ScriviRiga()
            bScrive = True
            Try
                For Each b As Binding In DataBindings
                    If b.PropertyName = "EditValue" Then
                        b.WriteValue()
                        b.ReadValue()
                    End If
                Next
            Finally
                bScrive = False
            End Try
        End Sub

        ' A value that differs from the last accepted one goes to the bound row and is reported.
        Private Sub Conferma()
            If MyBase.Text = strAccepted Then Return
            ScriviRiga()
            CheckChanged()
        End Sub

        Protected Sub CheckChanged()
            If MyBase.Text = strAccepted Then Return
            strOldEdit = strAccepted
            strAccepted = MyBase.Text
            RaiseEvent ValidatedAndChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            strAccepted = MyBase.Text
            MyBase.OnEnter(e)
        End Sub

        ' A value the control does not take is refused: the last accepted value comes back.
        Protected Overrides Sub OnValidating(ByVal e As CancelEventArgs)
            If Not ValoreValido() Then
                e.Cancel = True
                bSilent = True
                Try
                    Text = strAccepted
                Finally
                    bSilent = False
                End Try
            End If
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            bSilent = True
            Try
                Text = MyBase.Text
            Finally
                bSilent = False
            End Try
            MyBase.OnValidated(e)
            Conferma()
        End Sub

        ' The zoom a field opens on F5: in this host always the standard zoom of its table (FRM__CHIL.NTSCallStandardZoom).
        Public Sub NTSSetParamZoom(ByVal strZoom As String)
        End Sub
    End Class

    Public Class NTSTextBoxStr
        Inherits NTSTextEditBase
        Public ReadOnly Property Properties As New RepositoryItemButtonEdit

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, Optional ByVal nMaxLen As Integer = 0, Optional ByVal bAllowEmpty As Boolean = True)
            Properties.MaxLength = nMaxLen
            If nMaxLen > 0 Then MaxLength = nMaxLen
        End Sub
    End Class

    Public Class NTSMemoBox
        Inherits NTSTextEditBase
        Public ReadOnly Property Properties As New RepositoryItemMemoEdit

        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
            AcceptsReturn = True
        End Sub

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nMaxLen As Integer, Optional ByVal bAllowEmpty As Boolean = True)
            Properties.MaxLength = nMaxLen
            If nMaxLen > 0 Then MaxLength = nMaxLen
        End Sub
    End Class

    ' Numeric editor: the text always shows the number in NTSFormat (blank or unreadable text is 0); a value
    ' outside the range given by NTSSetParam is refused as the grid's numeric columns refuse it.
    Public Class NTSTextBoxNum
        Inherits NTSTextEditBase
        Private strFormat As String = "0"
        Private ReadOnly oColonna As New NTSGridColumn
        Public ReadOnly Property Properties As New RepositoryItemButtonEdit
        Public Property NTSTabe As Integer

        Public Sub New()
            TextAlign = HorizontalAlignment.Right
        End Sub

        Public Property NTSFormat As String
            Get
                Return strFormat
            End Get
            Set(ByVal value As String)
                strFormat = If(String.IsNullOrEmpty(value), "0", value)
                EditValue = GetValue()
            End Set
        End Property

        Public Property TextDec As Decimal
            Get
                Return CDec(GetValue())
            End Get
            Set(ByVal value As Decimal)
                Text = value.ToString(CultureInfo.CurrentCulture)
            End Set
        End Property

        Public Property TextInt As Integer
            Get
                Return CInt(Decimal.Truncate(CDec(GetValue())))
            End Get
            Set(ByVal value As Integer)
                Text = value.ToString(CultureInfo.CurrentCulture)
            End Set
        End Property

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strFormat As String, Optional ByVal nDigits As Integer = 0, Optional ByVal dMin As Decimal = 0, Optional ByVal dMax As Decimal = 0)
            oColonna.NTSSetParamNUM(oMenu, strCaption, strFormat, nDigits, dMin, dMax)
            NTSFormat = strFormat
        End Sub

        Protected Overrides Function ValoreValido() As Boolean
            Return oColonna.ValidateInput(GetValue())
        End Function

        ' Code of a table (nTabe names the table the zoom looks the code up in).
        Public Sub NTSSetParamTabe(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal nTabe As Integer)
            NTSTabe = nTabe
            NTSFormat = "0"
        End Sub

        Private Shared Function ParseDec(ByVal strValue As String) As Decimal
            Dim d As Decimal
            If Decimal.TryParse(If(strValue, "").Trim, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return d
            Return 0D
        End Function

        Protected Overrides Function FormatText(ByVal strValue As String) As String
            Return ParseDec(strValue).ToString(If(strFormat, "0"), CultureInfo.CurrentCulture)
        End Function
        Protected Overrides Function ValueToText(ByVal oValue As Object) As String
            If oValue Is Nothing OrElse IsDBNull(oValue) Then Return ""
            If TypeOf oValue Is String Then Return DirectCast(oValue, String)
            Return Convert.ToDecimal(oValue).ToString(CultureInfo.CurrentCulture)
        End Function
        Protected Overrides Function GetValue() As Object
            Return ParseDec(Text)
        End Function
    End Class

    ' Date editor: the text keeps what was typed or set; dates from the data source show as short dates.
    Public Class NTSTextBoxData
        Inherits NTSTextEditBase
        Public ReadOnly Property Properties As New RepositoryItemButtonEdit

        Public ReadOnly Property TextData As Date
            Get
                Dim dt As Date
                If Date.TryParse(Text.Trim, CultureInfo.CurrentCulture, DateTimeStyles.None, dt) Then Return dt
                Return New Date(1900, 1, 1)
            End Get
        End Property

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal bAllowEmpty As Boolean)
        End Sub

        Protected Overrides Function ValueToText(ByVal oValue As Object) As String
            If TypeOf oValue Is Date Then Return DirectCast(oValue, Date).ToShortDateString
            Return MyBase.ValueToText(oValue)
        End Function
        Protected Overrides Function GetValue() As Object
            Dim dt As Date
            If Date.TryParse(Text.Trim, CultureInfo.CurrentCulture, DateTimeStyles.None, dt) Then Return dt
            Return DBNull.Value
        End Function
    End Class
#End Region

#Region "Check, option and combo boxes"
    Public Class NTSCheckBoxNTSText
        Public Property NTSDbField As String = ""
    End Class

    ' Check box whose bound value is NTSCheckValue when checked and NTSUnCheckValue when not. Like the framework's bound
    ' editors it hands a change to the bound row after its change events (the row read back meanwhile is not shown): when it
    ' is validated (the user leaves it), at once when code sets it while it has no focus.
    Public Class NTSCheckBox
        Inherits CheckBox
        Private bDaScrivere As Boolean
        Private bLegge As Boolean
        Private bInEventi As Boolean
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit
        Public ReadOnly Property NTSText As New NTSCheckBoxNTSText
        Public Property NTSCheckValue As String = "S"
        Public Property NTSUnCheckValue As String = "N"

        <Bindable(True)>
        Public Property EditValue As Object
            Get
                Return If(Checked, NTSCheckValue, NTSUnCheckValue)
            End Get
            Set(ByVal value As Object)
                If bInEventi Then Return
                bLegge = True
                Try
                    If TypeOf value Is Boolean Then
                        Checked = CBool(value)
                    Else
                        Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso value.ToString = NTSCheckValue
                    End If
                Finally
                    bLegge = False
                End Try
                bDaScrivere = False
            End Set
        End Property

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strCheckValue As String, ByVal strUnCheckValue As String)
            NTSCheckValue = strCheckValue
            NTSUnCheckValue = strUnCheckValue
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            If bLegge Then MyBase.OnCheckedChanged(e) : Return
            Dim bOld As Boolean = bInEventi
            bInEventi = True
            Try
                MyBase.OnCheckedChanged(e)
            Finally
                bInEventi = bOld
            End Try
            bDaScrivere = True
            If Not Focused Then ScriviRiga()
        End Sub

        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            MyBase.OnValidated(e)
            If bDaScrivere Then ScriviRiga()
        End Sub

        Private Sub ScriviRiga()
            bDaScrivere = False
            For Each b As Binding In DataBindings
                If b.PropertyName = "EditValue" Then b.WriteValue()
            Next
        End Sub

        Protected Overrides Sub OnCreateControl()
            If Text = "" Then Text = Properties.Caption
            MyBase.OnCreateControl()
        End Sub
    End Class

    Public Class NTSRadioButton
        Inherits RadioButton
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit
        Public Property NTSCheckValue As String = ""

        Public Property EditValue As Object
            Get
                Return If(Checked, NTSCheckValue, "")
            End Get
            Set(ByVal value As Object)
                If TypeOf value Is Boolean Then
                    Checked = CBool(value)
                Else
                    Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso value.ToString = NTSCheckValue
                End If
            End Set
        End Property

        Public Sub NTSSetParam(ByVal oMenu As CLE__MENU, ByVal strCaption As String, ByVal strCheckValue As String)
            NTSCheckValue = strCheckValue
        End Sub

        Protected Overrides Sub OnCreateControl()
            If Text = "" Then Text = Properties.Caption
            MyBase.OnCreateControl()
        End Sub
    End Class

    ' Code list: DataSource / ValueMember / DisplayMember; the value is SelectedValue.
    Public Class NTSComboBox
        Inherits ComboBox
        Public ReadOnly Property Properties As New RepositoryItemComboBox
        Public Property NTSDbField As String = ""

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub

        Public Sub NTSSetParam(ByVal strCaption As String)
        End Sub

        ' While a code list is being bound (DataSource set before ValueMember) the value is a whole row, not a code: not raised.
        Protected Overrides Sub OnSelectedValueChanged(ByVal e As EventArgs)
            If DataSource IsNot Nothing AndAlso ValueMember = "" Then Return
            MyBase.OnSelectedValueChanged(e)
        End Sub

        ' Once the code column is set the value turns from a row into a code: raised then, as the list control does.
        Protected Overrides Sub OnValueMemberChanged(ByVal e As EventArgs)
            MyBase.OnValueMemberChanged(e)
            If DataSource IsNot Nothing AndAlso ValueMember <> "" Then OnSelectedValueChanged(EventArgs.Empty)
        End Sub
    End Class
#End Region

#Region "Labels, buttons, containers"
    Public Class NTSLabel
        Inherits Label
        Public Property NTSDbField As String = ""
        Public Property Tooltip As String = ""
    End Class

    Public Class NTSButton
        Inherits Button
        Private strImagePath As String = ""
        Public Shadows ReadOnly Property Appearance As New AppearanceObject
        Public Property ImageText As String = ""
        Public Property NTSContextMenu As Object
        Public Property ToolTip As String = ""

        ' Image file for the button; a file that does not exist leaves the current image.
        Public Property ImagePath As String
            Get
                Return strImagePath
            End Get
            Set(ByVal value As String)
                strImagePath = If(value, "")
                If strImagePath <> "" AndAlso IO.File.Exists(strImagePath) Then Image = Image.FromFile(strImagePath)
            End Set
        End Property
    End Class

    Public Class NTSPanel
        Inherits Panel
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property NTSActiveTrasparency As Boolean
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class NTSGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public Property ShowCaption As Boolean = True
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class NTSSplitter
        Inherits Splitter
    End Class

    Public Class NTSTabControl
        Inherits DevExpress.XtraTab.XtraTabControl
    End Class

    Public Class NTSTabPage
        Inherits DevExpress.XtraTab.XtraTabPage
        ' Whether the page's controls can be used.
        Public Property Enable As Boolean
            Get
                Return Enabled
            End Get
            Set(ByVal value As Boolean)
                Enabled = value
            End Set
        End Property
    End Class
#End Region

#Region "Bars"
    Public Class NTSBarManager
        Inherits DevExpress.XtraBars.BarManager
    End Class

    Public Class NTSBar
        Inherits DevExpress.XtraBars.Bar
        ' Shows each item's caption as its tool tip.
        Public Sub NTSSetToolTip()
            If oToolStrip IsNot Nothing Then oToolStrip.ShowItemToolTips = True
        End Sub
    End Class

    Public Class NTSBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem
    End Class

    Public Class NTSBarSubItem
        Inherits DevExpress.XtraBars.BarSubItem
    End Class

    ' Menu item; with NTSIsCheckBox a click toggles Checked, and every change of Checked raises CheckedChanged.
    Public Class NTSBarMenuItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Event CheckedChanged As DevExpress.XtraBars.ItemClickEventHandler
        Private bChecked As Boolean
        Public Property NTSIsCheckBox As Boolean

        Public Property Checked As Boolean
            Get
                Return bChecked
            End Get
            Set(ByVal value As Boolean)
                If bChecked = value Then Return
                bChecked = value
                RefreshTools()
                RaiseEvent CheckedChanged(Me, New DevExpress.XtraBars.ItemClickEventArgs(Me))
            End Set
        End Property

        Protected Friend Overrides ReadOnly Property ToolChecked As Boolean
            Get
                Return bChecked
            End Get
        End Property

        Protected Friend Overrides Sub PerformClick()
            If NTSIsCheckBox Then Checked = Not Checked
            MyBase.PerformClick()
        End Sub
    End Class
#End Region

End Namespace
