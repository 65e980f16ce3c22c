Partial Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

End Class
