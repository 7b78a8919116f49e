' Collects the year, series and date for a new document of one of four kinds, chosen by
' oCleGchi.nNuofTipo, and hands them back through fields of the shared CLECSGCHI entity. Init
' stores the menu, application and company and builds the controls. InitEntity must run before the
' form loads, because Load and both buttons use oCleGchi. On load the defaults come from the saved
' recent settings, falling back to the company's current fiscal year read from TABANAZ. OK writes
' the values into the entity, clears bNuofAnnullato and saves them as the new recents; any other
' exit leaves bNuofAnnullato True, so the caller can detect a cancel.
Imports NS = SytaVan
Imports SytaVan.CLN__STD

Public Class FRMCSNUOF
    'Dichiarazioni
    Public oCleGchi As CLECSGCHI
    Public oCallParams As CLE__CLDP

    ''' <summary>
    ''' An empty Ditta falls back to the application's company. MinimumSize is taken right after
    ''' InitializeComponent, so the form cannot be shrunk below its designed layout.
    ''' </summary>
    Public Overloads Function Init(ByRef Menu As NS.CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As NS.CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If
        GctlTipoDoc = ""
        InitializeComponent()
        '_______________________________________________
        MinimumSize = Size
        Return True
    End Function

    Public Overridable Sub InitControls()
        Dim iTmpStr As String
        ' The False/True calls bracket the parameter setup; the closing call sits after the Try,
        ' so it also runs when setup fails and the error is only logged.
        InitControlsBeginEndInit(Me, False)
        Try
            With edData
                .NTSSetParam(oMenu, oApp.Tr(Me, 130022039338930358, "Data"), False)
            End With
            With edSerie
                .NTSSetParam(oMenu, oApp.Tr(Me, 129469824149721022, "Serie"), SerieMaxLen, True)
            End With
            With edAnno
                ' The year accepts at most 4 digits in the range 1900–2099, with "0" as its
                ' initial value.
                .NTSSetParam(oMenu, oApp.Tr(Me, 129469824149877275, "Anno"), "0", 4, 1900, 2099)
            End With
            edAnno.NTSSetParamZoom("")
            edSerie.NTSSetParamZoom("")
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As System.Exception
            iTmpStr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)
        oCleGchi = cleGchi
        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity
    End Sub

    Public Overridable Sub FRMCSNUOF_ActivatedFirst(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ActivatedFirst
        Try
            edData.Focus()
        Catch ex As System.Exception
            GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub FRMCSNUOF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim GesTab As New DataTable()
        Dim GestEsComp As Integer
        Dim Errore As String = ""
        Try
            InitControls()
            ' The cancel flag is set before anything else, so closing the window any way other
            ' than OK reads as a cancel.
            oCleGchi.bNuofAnnullato = True
            ' If the TABANAZ lookup fails, GestEsComp stays 0 and "0" becomes the fallback year.
            If oMenu.ValCodiceDb(DittaCorrente, DittaCorrente, _
                "TABANAZ", "S", _
                Errore, GesTab, "", "", "") Then
                GestEsComp = NTSCInt(GesTab.Rows(0)("tb_escomp"))
            End If
            ' Types 1 and 2 share the AnnoOffertaNuova and SerieOffertaNuova keys under BSCSGSER
            ' and differ only by the "!" and "#" argument. Types 3 and 4 share the DDT keys under
            ' BSCSGCHI with "M" and "B". Any other type leaves the title and fields unchanged. The
            ' series defaults to a single space.
            Select Case oCleGchi.nNuofTipo
                Case 1
                    Me.Text = oApp.Tr(Me, 129660863705117188, "Nuova Offerta")
                    edAnno.Text = oMenu.GetSettingBus("BSCSGSER", "Recent", ".", "AnnoOffertaNuova", NTSCStr(GestEsComp), "!", NTSCStr(GestEsComp))
                    edSerie.Text = oMenu.GetSettingBus("BSCSGSER", "Recent", ".", "SerieOffertaNuova", " ", "!", " ")
                Case 2
                    Me.Text = oApp.Tr(Me, 129660863679257813, "Nuovo Impegno")
                    edAnno.Text = oMenu.GetSettingBus("BSCSGSER", "Recent", ".", "AnnoOffertaNuova", NTSCStr(GestEsComp), "#", NTSCStr(GestEsComp))
                    edSerie.Text = oMenu.GetSettingBus("BSCSGSER", "Recent", ".", "SerieOffertaNuova", " ", "#", " ")
                Case 3
                    Me.Text = oApp.Tr(Me, 129660863661513672, "Nuovo DDT ricevuto")
                    edAnno.Text = oMenu.GetSettingBus("BSCSGCHI", "Recent", ".", "AnnoNuovoDDT", NTSCStr(GestEsComp), "M", NTSCStr(GestEsComp))
                    edSerie.Text = oMenu.GetSettingBus("BSCSGCHI", "Recent", ".", "SerieNuovoDDT", " ", "M", " ")
                Case 4
                    Me.Text = oApp.Tr(Me, 129660863636474610, "Nuovo DDT emesso")
                    edAnno.Text = oMenu.GetSettingBus("BSCSGCHI", "Recent", ".", "AnnoNuovoDDT", NTSCStr(GestEsComp), "B", NTSCStr(GestEsComp))
                    edSerie.Text = oMenu.GetSettingBus("BSCSGCHI", "Recent", ".", "SerieNuovoDDT", " ", "B", " ")
            End Select
            ' The date is set after the Select, so every type starts from today.
            edData.Text = IntSetDate(Now.ToShortDateString)
        Catch ex As System.Exception
            Dim iTmpStr As String
            iTmpStr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Dim iTmpStr As String
        Try
            ' Commits the control being edited, so its Validated handling, such as the series
            ' normalisation, runs before the values are read.
            ValidaLastControl()
            '____________________________________
            If NTSCDate(edData.Text).Year <> NTSCInt(edAnno.Text) Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 130022054631777188, "Attenzione!" & vbNewLine & "L'anno non rientra nella data indicata."))
            Else
                oCleGchi.nNuofAnno = NTSCInt(edAnno.Text)
                oCleGchi.strNuofSerie = edSerie.Text
                oCleGchi.bNuofAnnullato = False
                oCleGchi.strNuofData = edData.Text
                ' The saves use the same keys and markers that Load reads, so the next opening of
                ' the same type is prefilled with these values.
                Select Case oCleGchi.nNuofTipo
                    Case 1
                        oMenu.SaveSettingBus("BSCSGSER", "Recent", ".", "AnnoOffertaNuova", NTSCStr(oCleGchi.nNuofAnno), "!", "NS.", "...", "...")
                        oMenu.SaveSettingBus("BSCSGSER", "Recent", ".", "SerieOffertaNuova", oCleGchi.strNuofSerie, "!", "NS.", "...", "...")
                    Case 2
                        oMenu.SaveSettingBus("BSCSGSER", "Recent", ".", "AnnoOffertaNuova", NTSCStr(oCleGchi.nNuofAnno), "#", "NS.", "...", "...")
                        oMenu.SaveSettingBus("BSCSGSER", "Recent", ".", "SerieOffertaNuova", oCleGchi.strNuofSerie, "#", "NS.", "...", "...")
                    Case 3
                        oMenu.SaveSettingBus("BSCSGCHI", "Recent", ".", "AnnoNuovoDDT", NTSCStr(oCleGchi.nNuofAnno), "M", "NS.", "...", "...")
                        oMenu.SaveSettingBus("BSCSGCHI", "Recent", ".", "SerieNuovoDDT", oCleGchi.strNuofSerie, "M", "NS.", "...", "...")
                    Case 4
                        oMenu.SaveSettingBus("BSCSGCHI", "Recent", ".", "AnnoNuovoDDT", NTSCStr(oCleGchi.nNuofAnno), "B", "NS.", "...", "...")
                        oMenu.SaveSettingBus("BSCSGCHI", "Recent", ".", "SerieNuovoDDT", oCleGchi.strNuofSerie, "B", "NS.", "...", "...")
                End Select
                ' The form closes only after the entity fields are filled, so the caller reads
                ' complete values.
                Me.Close()
            End If
        Catch ex As System.Exception
            iTmpStr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Try
            oCleGchi.bNuofAnnullato = True
            Me.Close()
        Catch ex As System.Exception
            Dim iTmpStr As String
            iTmpStr = GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

  Public Overridable Sub edSerie_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edSerie.Validated
    Dim TmpStr As String = ""
    Try
      ' The text is replaced only when TestSerieMaxLen returns something different. An empty
      ' series then becomes a single space, matching Load's default, and the result is uppercased:
      ' "a" becomes "A", and "" becomes " ".
      TmpStr = CLN__STD.TestSerieMaxLen(edSerie.Text, False)
      If TmpStr <> edSerie.Text Then edSerie.Text = TmpStr
      edSerie.Text = UCase(CLN__STD.NTSCStr(IIf(edSerie.Text = "", " ", edSerie.Text)))
    Catch ex As System.Exception
      GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
    End Try
  End Sub
End Class
