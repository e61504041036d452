''' <summary>
''' Disclaimer form that the Help menu's Disclaimer item opens as a modal dialog.
''' </summary>
Public Class frmDisclaimer

End Class
