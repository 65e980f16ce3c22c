' Handles the form's ship-computer actions: logging in, docking, and loading the ship's log and
' the galactic news from the server module. Each loader awaits an sr response. On success it
' deserializes the response's JSON data into a list; on failure it writes a line to the active
' log. If the call fails or throws, the loader returns an empty list, so the display code gets no
' exception. Switching pages in the ship computer view loads the matching page's data, but only
' once the account is logged in.
Imports System.Threading, System.Net
Imports Newtonsoft.Json
Imports System.Web

Partial Public Class frmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' The exception is caught here because an exception escaping an Async Sub event handler would
    ''' not reach any caller.
    ''' </summary>
    Private Async Sub miFileLogin_Click(sender As Object, e As EventArgs) Handles miFileLogin.Click
        Try
            Await DoLogin()
        Catch ex As Exception
            LogException(ex)
            MsgBox("Error Connecting: " & ex.Message)
        End Try
    End Sub
    Private Async Function DockShip() As Task(Of Boolean)
        ' CurrentSector is replaced only on success, so a failed dock leaves the previous sector
        ' in place.
        Dim response As sr = Await modShip.DockShip() : If response.success Then CurrentSector = JsonConvert.DeserializeObject(Of sectorInfo.sectorInfo_)(response.data)
        Return response.success
    End Function

    Private Async Sub btnShipsLogRefresh_Click(sender As Object, e As EventArgs) Handles btnShipsLogRefresh.Click
        DisplayShipLogs(Await GetShipsLog())
    End Sub
    Private Async Function GetShipsLog() As Task(Of List(Of modShipComputer.shipLogItem_))
        Dim logItems As New List(Of modShipComputer.shipLogItem_)
        Try
            Dim response As sr = Await modShipComputer.GetShipsLog()
            ' Failures are reported in the active log rather than in a message box, and the empty
            ' list is still returned.
            If response.success = False Then
                UpdateActiveLog("Retrieving Ship Logs -- Failed! [" & response.desc & "]", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
            Else
                logItems = JsonConvert.DeserializeObject(Of List(Of modShipComputer.shipLogItem_))(response.data)
            End If
        Catch ex As Exception
            LogException(ex)
        End Try
        Return logItems
    End Function

    Private Async Sub btnNewsRefresh_Click(sender As Object, e As EventArgs) Handles btnNewsRefresh.Click
        Await DisplayNews(Await GetNews())
    End Sub
    Private Async Function DisplayNews(ByVal NewsItems As List(Of modShipComputer.NewsItem_)) As Task
        ' The text is cleared before the Nothing check, so old news never stays on screen.
        Me.txtNews.Text = ""
        ' Deserializing the JSON literal null gives Nothing rather than an empty list.
        If IsNothing(NewsItems) = True Then Exit Function
        For Each newsitem As modShipComputer.NewsItem_ In NewsItems
            Me.txtNews.Text &= newsitem.Message & vbCrLf
        Next
        ' Moving the caret to the end scrolls the newest items into view.
        Me.txtNews.SelectionStart = Me.txtNews.Text.Length : Me.txtNews.ScrollToCaret()
    End Function
    Private Async Function GetNews() As Task(Of List(Of modShipComputer.NewsItem_))
        Dim NewsItems As New List(Of modShipComputer.NewsItem_)
        Try
            Dim response As sr = Await modShipComputer.GetNews()
            If response.success = False Then
                UpdateActiveLog("Retrieving Galactic News -- Failed! [" & response.desc & "]", "#F1F1F1", 11, "", "new", DateTime.MinValue, 0)
            Else
                NewsItems = JsonConvert.DeserializeObject(Of List(Of modShipComputer.NewsItem_))(response.data)
            End If
        Catch ex As Exception
            LogException(ex)
        End Try

        Return NewsItems
    End Function

    Private Async Sub pvShipComputer_SelectedPageChanged(sender As Object, e As EventArgs) Handles pvShipComputer.SelectedPageChanged
        If account.isLoggedIn = False Then Exit Sub
        ' Pages are matched by Name string, so renaming a page in the designer silently stops its
        ' data from loading.
        If pvShipComputer.SelectedPage.Name = "pvpDeviceConfiguration" Then
            DisplayDeviceConfigurations()
            Exit Sub
        ElseIf pvShipComputer.SelectedPage.Name = "pvpShipsLog" Then
            DisplayShipLogs(Await GetShipsLog())
            Exit Sub
        ElseIf pvShipComputer.SelectedPage.Name = "pvpGalacticNewspaper" Then
            Await DisplayNews(Await GetNews())
            Exit Sub
        End If


    End Sub
End Class
