' Codes of this module: CLECSGCHI.nStato values (0 = no call open) and FRMCSGCHI's tab pages (tsGchi index).
Public Enum GchiStati
    GchiNuovo = 0
End Enum

' Note = the "&2 Attività" page (index 1), where "Note riga ricambio" edits the spare-part notes (see SetStato1, Case 1 'Note).
Public Enum GchiPagine
    Note = 1
End Enum
