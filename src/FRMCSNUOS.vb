' A modal dialog for choosing a new document's type, year and series. Init stores the menu, app
' and call parameters and builds the controls. InitEntity must run before the form loads, because
' Load reads the entity's proposal fields, keeps them locally and then clears them. OK validates
' the input and writes it back to the entity. Annulla, or closing the window any other way, leaves
' the fields empty because Load has already cleared them.
Imports NS = SytaVan
Imports SytaVan.CLN__STD

' "Nuovo documento": asks type, year and series of the document the entity is about to create
' (RemoteEvent "NUOVONUOS:"); OK writes strNuosTipork / nNuosAnno / strNuosSerie, cancel leaves them empty.
Public Class FRMCSNUOS
    Inherits FRM__CHIL

    Public oCleGchi As CLECSGCHI
    Public oCallParams As CLE__CLDP
    ''' <summary>
    ''' Only changes the window title in Load, so it must be set before the form is shown.
    ''' </summary>
    Public bCa2AddebitaRicambi As Boolean

    Public WithEvents lbTipork As NS.NTSLabel
    Public WithEvents lbAnno As NS.NTSLabel
    Public WithEvents lbSerie As NS.NTSLabel
    Public WithEvents cbTipork As NS.NTSComboBox
    Public WithEvents edAnno As NS.NTSTextBoxNum
    Public WithEvents edSerie As NS.NTSTextBoxStr
    Public WithEvents cmdOk As NS.NTSButton
    Public WithEvents cmdAnnulla As NS.NTSButton

    ''' <summary>
    ''' These hold the proposal read from the entity in Load and are used only to preset the
    ''' controls.
    ''' </summary>
    Private strTiporkDef As String = ""
    Private nAnnoDef As Integer
    Private strSerieDef As String = ""

    Public Overloads Function Init(ByRef Menu As NS.CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As NS.CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        DittaCorrente = If(Ditta <> "", Ditta, oApp.Ditta)
        GctlTipoDoc = ""
        InitializeComponent()
        ' ClientSize has already been set by InitializeComponent, so the dialog can't be shrunk
        ' below its designed layout.
        MinimumSize = Size
        Return True
    End Function

    Private Sub InitializeComponent()
        lbTipork = New NS.NTSLabel : lbAnno = New NS.NTSLabel : lbSerie = New NS.NTSLabel
        cbTipork = New NS.NTSComboBox : edAnno = New NS.NTSTextBoxNum : edSerie = New NS.NTSTextBoxStr
        cmdOk = New NS.NTSButton : cmdAnnulla = New NS.NTSButton
        SuspendLayout()
        lbTipork.Text = "Tipo documento" : lbTipork.Location = New Point(12, 15) : lbTipork.AutoSize = True
        cbTipork.Location = New Point(110, 12) : cbTipork.Size = New Size(220, 21) : cbTipork.DropDownStyle = ComboBoxStyle.DropDownList
        lbAnno.Text = "Anno" : lbAnno.Location = New Point(12, 45) : lbAnno.AutoSize = True
        edAnno.Location = New Point(110, 42) : edAnno.Size = New Size(60, 20)
        lbSerie.Text = "Serie" : lbSerie.Location = New Point(12, 75) : lbSerie.AutoSize = True
        edSerie.Location = New Point(110, 72) : edSerie.Size = New Size(60, 20)
        cmdOk.Text = "OK" : cmdOk.Location = New Point(340, 10) : cmdOk.Size = New Size(90, 24)
        cmdAnnulla.Text = "Annulla" : cmdAnnulla.Location = New Point(340, 40) : cmdAnnulla.Size = New Size(90, 24)
        cbTipork.Name = "cbTipork" : edAnno.Name = "edAnno" : edSerie.Name = "edSerie" : cmdOk.Name = "cmdOk" : cmdAnnulla.Name = "cmdAnnulla"
        Controls.AddRange(New Control() {lbTipork, cbTipork, lbAnno, edAnno, lbSerie, edSerie, cmdOk, cmdAnnulla})
        ClientSize = New Size(445, 110)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False : MinimizeBox = False
        Name = "FRMCSNUOS"
        Text = "Nuovo documento"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            cbTipork.NTSSetParam(oApp.Tr(Me, 0, "Tipo documento"))
            ' The year field accepts up to 4 digits between 1900 and 2099, while cmdOk_Click
            ' checks only the 1900 lower bound.
            edAnno.NTSSetParam(oMenu, oApp.Tr(Me, 0, "Anno"), "0", 4, 1900, 2099)
            edSerie.NTSSetParam(oMenu, oApp.Tr(Me, 0, "Serie"), SerieMaxLen, True)
            ' Document types (list of ri_mmtipork / ri_mmtiporkf).
            Dim dtt As New DataTable
            dtt.Columns.Add("cod", GetType(String))
            dtt.Columns.Add("val", GetType(String))
            ' Each entry is "code|description". For example, "B|DDT emesso" gives the value "B"
            ' and the display text "B - DDT emesso".
            For Each strT As String In New String() {"B|DDT emesso", "A|Fattura immediata emessa", "C|Corrispettivo emesso", "E|Nota di addebito emessa",
                                                     "F|Ricevuta fiscale emessa", "S|Fatt./Ric. fiscale emessa", "M|DDT ricevuto", "L|Fattura immediata ricevuta",
                                                     "N|Nota di accredito emessa", "J|Nota di accredito ricevuta", "I|Riemissione ric. fiscali", "T|Carico da produzione",
                                                     "U|Scarico a produzione", "W|Nota di prelievo", "Z|Bolla di movimentazione interna"}
                dtt.Rows.Add(strT.Split("|"c)(0), strT.Split("|"c)(0) & " - " & strT.Split("|"c)(1))
            Next
            cbTipork.DataSource = dtt
            cbTipork.DisplayMember = "val"
            cbTipork.ValueMember = "cod"
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)
        oCleGchi = cleGchi
    End Sub

    Public Overridable Sub FRMCSNUOS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            InitControls()
            ' Values preset by the entity are the proposal; the entity's fields stay empty until OK.
            strTiporkDef = NTSCStr(oCleGchi.strNuosTipork).Trim
            nAnnoDef = oCleGchi.nNuosAnno
            strSerieDef = NTSCStr(oCleGchi.strNuosSerie).Trim
            ' The fields are cleared here so that any close that skips OK returns empty values to
            ' the caller.
            oCleGchi.strNuosTipork = "" : oCleGchi.nNuosAnno = 0 : oCleGchi.strNuosSerie = ""
            If bCa2AddebitaRicambi Then Text = oApp.Tr(Me, 0, "Nuovo documento di addebito materiali")
            ' With no proposed type, the dialog preselects "B".
            cbTipork.SelectedValue = If(strTiporkDef <> "", strTiporkDef, "B")
            ' A proposed year of 0 means no proposal, so the current year is shown instead.
            edAnno.Text = NTSCStr(If(nAnnoDef <> 0, nAnnoDef, Now.Year))
            edSerie.Text = strSerieDef
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ValidaLastControl()
            ' On failure the message is shown, the dialog stays open and the entity fields stay
            ' empty.
            If NTSCStr(cbTipork.SelectedValue) = "" OrElse NTSCInt(edAnno.Text) < 1900 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 0, "Indicare tipo documento e anno."))
                Exit Sub
            End If
            oCleGchi.strNuosTipork = NTSCStr(cbTipork.SelectedValue)
            oCleGchi.nNuosAnno = NTSCInt(edAnno.Text)
            ' A blank series is stored as a single space rather than empty text, and any other
            ' series is trimmed and uppercased. For example, " ab " becomes "AB".
            oCleGchi.strNuosSerie = If(edSerie.Text.Trim = "", " ", UCase(edSerie.Text.Trim))
            Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            ' This writes the cancel result explicitly, even though Load already cleared the same
            ' fields.
            oCleGchi.strNuosTipork = "" : oCleGchi.nNuosAnno = 0 : oCleGchi.strNuosSerie = ""
            Close()
        Catch ex As Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
