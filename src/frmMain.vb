Imports Telerik.WinControls

Partial Public Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Created once per form and held outside the WithEvents fields, so no Handles clause can bind
    ''' to its events; handlers must be attached with AddHandler.
    ''' </summary>
    Private pbSplashScreen As New Telerik.WinControls.UI.RadPictureBox()

    ''' <summary>
    ''' Any further setup in this constructor must come after InitializeComponent, because the
    ''' control fields below are not built until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Tells the debugger to step over this method under Just My Code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the components throws, so the
        ' form's own resources are still released.
        Try
            ' Components are disposed only when disposing is True. On the finalizer path (False),
            ' other managed objects may already be finalized and must not be touched.
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
