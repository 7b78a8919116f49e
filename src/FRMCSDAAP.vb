' Shows a small dialog where the user picks a activity type code and an object text, then returns
' them through the shared CLECSGCHI entity. The caller must run Init, then InitEntity, before the
' form loads, because Load reads and writes oCleGchi straight away. On load the fields are filled
' from the entity or, failing that, from the last values saved in the bus settings under
' BSCSDAAP/Recent. The bDaapAnnullato flag is set on load and cleared only by a successful OK, so
' the caller can tell confirmation from any other way of closing.
Option Strict Off
Option Explicit On


Partial Public Class FRMCSDAAP
    Inherits SytaVan.FRM__CHIL

    ''' <summary>
    ''' Entity shared with the caller; nDaapCodtaco, strDaapOggetto and bDaapAnnullato carry the
    ''' dialog's input and result both ways.
    ''' </summary>
    Public oCleGchi As CLECSGCHI
    Public oCallParams As CLE__CLDP


    'DOCIDMDA
    Public Shadows Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", _
                                Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean

        Me.oMenu = Menu
        Me.oApp = Me.oMenu.App
        oCallParams = Param

        ' A non-empty Ditta argument overrides the application's current Ditta for the database
        ' lookups done by this form.
        If Ditta <> "" Then
            DittaCorrente = Ditta
        Else
            DittaCorrente = oApp.Ditta
        End If

        Me.GctlTipoDoc = ""     'DOCIDAB
        InitializeComponent()   'DOCIDAB
        ' Set after InitializeComponent so the designed size becomes the floor and the window
        ' can't be shrunk below it.
        MinimumSize = Size      'DOCIDAA


        Return True
    End Function

    'DOCIDFIP
    Public Overridable Sub InitControls()
        ' Controls are configured between the two InitControlsBeginEndInit calls, the closing one
        ' after the Try so it runs even if setup fails.
        Me.InitControlsBeginEndInit(Me, False)

        Try
            edCodtaco.NTSSetParamTabe(oMenu, oApp.Tr(Me, 129930367374345326, "Tipo attività"), 268)
            edOggetto.NTSSetParam(oMenu, oApp.Tr(Me, 129930367866218141, "Oggetto"), 255, True)

            Me.NTSScriptExec("InitControls", Me, Nothing)


        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        Me.InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub InitEntity(ByRef cleGchi As CLECSGCHI)

        oCleGchi = cleGchi


        ' Subscribing here means InitEntity must not be called twice on one form, or
        ' GestisciEventiEntity would run once per subscription.
        AddHandler oCleGchi.RemoteEvent, AddressOf GestisciEventiEntity


    End Sub
    Public Overridable Sub FRMCSDAAP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try


            InitControls()

            ' Marked cancelled up front, so closing the window by any path other than OK leaves
            ' the caller seeing a cancellation.
            oCleGchi.bDaapAnnullato = True
            ' A value already on the entity wins; otherwise the last saved setting is used, with
            ' "0" as default, which leaves the type empty.
            If oCleGchi.nDaapCodtaco <> 0 Then
                Me.edCodtaco.Text = oCleGchi.nDaapCodtaco.ToString
            Else
                Me.edCodtaco.Text = oMenu.GetSettingBus("BSCSDAAP", "Recent", ".", "TipoAttivita", "0", "", "0")
            End If
            If oCleGchi.strDaapOggetto.Trim <> "" Then
                Me.edOggetto.Text = oCleGchi.strDaapOggetto
            Else
                Me.edOggetto.Text = oMenu.GetSettingBus("BSCSDAAP", "Recent", ".", "OggettoAttivita", "", "", "")
            End If

            Me.edCodtaco.Focus()


        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try

    End Sub

    Public Overridable Sub edCodtaco_ValidatedAndChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles edCodtaco.ValidatedAndChanged
        Dim dttTacoTrovati As New DataTable
        Try

            Try

                '-- Se non c'è codice mi fermo qua
                If CLN__STD.NTSCInt(Me.edCodtaco.Text) = 0 Then
                    Me.lbDescodtaco.Text = ""
                    Exit Sub
                End If


                '-- Recupero codice tipo attività da tabella TABTACO
                If oMenu.ValCodiceDb(Me.edCodtaco.Text, DittaCorrente, "TABTACO", "N", "", dttTacoTrovati, "", "", "") = False Then


                    oApp.MsgBoxInfo(oApp.Tr(Me, 129930373766699861, _
                        "Attenzione!" & vbCrLf & _
                        "Codice tipo attività inesistente."))
                    Me.edCodtaco.Text = Me.edCodtaco.OldEditValue.ToString
                    Exit Sub
                End If


                ' A type whose tb_prevcons is "N" is refused and the old value restored.
                If CLN__STD.NTSCStr(dttTacoTrovati.Rows(0).Item("tb_prevcons")) = "N" Then


                    oApp.MsgBoxInfo(oApp.Tr(Me, 129930375100667216, _
                                      "Attenzione!" & vbCrLf & _
                                      "Il codice tipo attività indicato " & _
                                      "deve essere di tipo 'Previsionale'."))
                    Me.edCodtaco.Text = Me.edCodtaco.OldEditValue.ToString
                    Exit Sub
                End If


                '-- Aggiorno descrizione
                Me.lbDescodtaco.Text = CLN__STD.NTSCStr(dttTacoTrovati.Rows(0).Item("tb_destaco"))


            Catch ex As Exception
                CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
            End Try

        Finally
            ' Runs on every path, including the early Exit Sub returns above.
            dttTacoTrovati.Clear()
            dttTacoTrovati.Dispose()
        End Try
    End Sub
    Public Overridable Sub cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOk.Click
        Try
            ' Forces validation of the control being edited, so a typed but unvalidated code is
            ' checked before being read.
            ValidaLastControl()

            If CLN__STD.NTSCInt(Me.edCodtaco.Text) = 0 Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129930378419308136, _
                    "Attenzione!" & vbCrLf & _
                    "Indicare un tipo attività valido."))
                Me.edCodtaco.Focus()
                Exit Sub
            End If

            If Me.edOggetto.Text.Trim = "" Then
                oApp.MsgBoxInfo(oApp.Tr(Me, 129930379031210686, _
                    "Attenzione!" & vbCrLf & _
                    "Indicare l'oggetto."))
                Me.edOggetto.Focus()
                Exit Sub
            End If


            ' Settings are saved only after both checks pass, so the next opening proposes these
            ' values.
            oMenu.SaveSettingBus("BSCSDAAP", "Recent", ".", "TipoAttivita", Me.edCodtaco.Text, " ", "NS.", "...", "...")
            oMenu.SaveSettingBus("BSCSDAAP", "Recent", ".", "OggettoAttivita", Me.edOggetto.Text, " ", "NS.", "...", "...")

            oCleGchi.nDaapCodtaco = CLN__STD.NTSCInt(Me.edCodtaco.Text)
            oCleGchi.strDaapOggetto = Me.edOggetto.Text

            ' Only place the cancellation flag is cleared, just before closing.
            oCleGchi.bDaapAnnullato = False
            Me.Close()

        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdAnnulla.Click
        Try

            ' Answering No keeps the dialog open with its values intact.
            If oApp.MsgBoxInfoYesNo_DefYes(oApp.Tr(Me, 129930376624898343, _
                "Annullare la creazione di una nuova chiamata e relativa attività da svolgere?")) = Windows.Forms.DialogResult.No Then Exit Sub

            oCleGchi.bDaapAnnullato = True
            Me.Close()

        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub
End Class
