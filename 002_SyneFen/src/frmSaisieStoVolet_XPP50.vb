''' <summary>
''' frmXPP50 opens the roller-shutter entry (TradText480, "Saisie d'un volet") under this name;
''' it is frmSaisieDuStoreVolet_XPP50 itself: same layout, same handlers, same translation keys
''' (Name stays "frmSaisieDuStoreVolet_XPP50").
''' </summary>
Public Class frmSaisieStoVolet_XPP50
	Inherits frmSaisieDuStoreVolet_XPP50
End Class
