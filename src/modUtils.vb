' Shared helpers for the client: formatting, colour thresholds, version lookups, form and process
' handling, plain web fetches and logging. Logging flows from Log to WriteToLogFile, which appends
' to one text file per day under the application data folder, and optionally on to LogWeb, which
' posts a JSON WebLogMessage_ to the server only while the account is logged in. LogException
' builds a block of exception details and passes it to Log without an extra timestamp. When
' LogWeb's post fails it calls LogException with sending turned off, so a failed upload cannot
' trigger another upload. The sr class turns a server JSON reply into fields, decoding its base64
' data as UTF-8.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports Newtonsoft.Json

Module modUtils

    ''' <summary>
    ''' Sent as ClientVersion in every web log message built by LogWeb.
    ''' </summary>
    Friend AppVersion As String = "0.0.15"
    ''' <summary>
    ''' Serialized by LogWeb with JsonConvert, so the property names become the JSON keys posted to
    ''' the log endpoint.
    ''' </summary>
    Public Structure WebLogMessage_
        Public Property PlayerId As Integer
        Public Property PlayerIP As String
        Public Property ClientVersion As String
        Public Property CurrentSector As String
        Public Property Message As String

    End Structure
    ''' <summary>
    ''' Uses the n0 format, which adds group separators and drops decimals according to the current
    ''' culture; in en-US, 1234567 becomes "1,234,567".
    ''' </summary>
    Friend Function FormatCredits(ByVal credits As Long) As String
        Return String.Format("{0:n0}", credits)
    End Function

    ''' <summary>
    ''' Sums the six cargo amounts held on CurrentShip.
    ''' </summary>
    Friend Function HoldsInUse() As Integer
        Return CurrentShip.Power + CurrentShip.Water + CurrentShip.Crystal +
            CurrentShip.Metal + CurrentShip.Carbon + CurrentShip.Oxygen
    End Function

    ''' <summary>
    ''' Waits at most 2000 ms. On any failure, including a timeout, it returns an empty string and
    ''' writes a timestamped local log line that is not sent to the server.
    ''' </summary>
    Friend Function GetWebData(URL As String) As String
        Dim response As String = ""
        Try
            Dim request As WebRequest = System.Net.WebRequest.Create(URL)
            request.Timeout = 2000
            ' Get the response.  
            Using response_ As System.Net.WebResponse = request.GetResponse()

                Dim dataStream_ As Stream = response_.GetResponseStream()

                Using reader As New StreamReader(dataStream_)
                    response = reader.ReadToEnd()
                End Using
            End Using

        Catch ex As Exception
            Call Log("Error getting response from GetWebData: ", True, False)
        End Try
        Return response
    End Function

    Friend Sub LogException(ByVal ex As Exception, Optional SendToServer As Boolean = True)
        Dim Message As String = ""

        ' timestamp it.
        Message = "----------------------------------" + vbCrLf
        Message = Message + "Current Time: " + Now() + vbCrLf
        Message = Message + "Thrown by: " + ex.TargetSite.ToString + vbCrLf
        Try
            ' Frame 1 is the method that called LogException. Any failure while reading it is
            ' ignored, so the rest of the report is still written.
            Dim currentStackFrame As New System.Diagnostics.StackFrame(1)
            Message = Message + "Method: " + currentStackFrame.GetMethod().ReflectedType.Name() + "." + currentStackFrame.GetMethod().Name + vbCrLf
        Catch ex2 As Exception

        End Try
        Message = Message + "Message: " + ex.Message + vbCrLf

        Message = Message + "Stack Trace:" + vbCrLf
        Message = Message + ex.StackTrace + vbCrLf

        Message = Message + "----------------------------------" + vbCrLf
        ' No extra timestamp is added, since the message already carries its time. The text is
        ' also sent to the server, unless sending is what failed.
        Call Log(Message, False, SendToServer)

        Debug.WriteLine(Message)

    End Sub

    Friend Function GetAppDataFolder() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\BeldeLio"
    End Function

    ''' <summary>
    ''' When several IPv4 addresses exist, the last one in the list wins; "?" is returned when there
    ''' are none.
    ''' </summary>
    Friend Function GetMyLocalIP()

        Dim localIP As String = "?"
        Dim strHostName As String = System.Net.Dns.GetHostName()

        Dim ipEntry As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(strHostName)

        For Each ip As System.Net.IPAddress In ipEntry.AddressList()
            If ip.AddressFamily = AddressFamily.InterNetwork Then localIP = ip.ToString
        Next
        Return localIP
    End Function

    Friend Function GetBackGroundColor(current As Integer, max As Integer, LowHigh As Boolean) As Color
        ' A zero current or max means no colour at all, which also avoids dividing by zero.
        If current = 0 Or max = 0 Then
            Return Color.Transparent
        End If
        ' The / operator divides as floating point and the result is rounded to an Integer. For
        ' example, 3 of 10 gives 30, so Gold is chosen when LowHigh is False, and Green would be
        ' chosen when it is True.
        Dim p As Integer = (current / max) * 100
        Dim b As Color = Color.Green
        If LowHigh = False Then
            Select Case p
                Case Is < 20
                    b = Color.Crimson
                Case Is < 35
                    b = Color.Gold
            End Select
        Else
            Select Case p
                Case Is > 80
                    b = Color.Crimson
                Case Is > 65
                    b = Color.Gold
            End Select

        End If
        Return b
    End Function

    Friend Sub closeAllNonMainForms()
        ' Names are collected first and closed in a second loop, because closing a form while
        ' enumerating OpenForms would change the collection during the loop.
        Dim formNames As New List(Of String)
        For Each frm As Form In Application.OpenForms()
            If frm.Name <> "frmMain" Then
                formNames.Add(frm.Name)
            End If
        Next
        For Each st As String In formNames
            Application.OpenForms(st).Close()
        Next
    End Sub

    Function GetRandom(ByVal Min As Integer, ByVal Max As Integer) As Integer
        ' Static keeps one generator across calls, so values made in quick succession do not
        ' repeat a seed. Next excludes Max, so GetRandom(1, 6) returns 1 to 5.
        Static Generator As System.Random = New System.Random()
        Return Generator.Next(Min, Max)
    End Function

    Friend Function GetServerURL() As String
        Return "https://" & My.Settings.gameHost & ":" & My.Settings.gamePort
    End Function

    ''' <summary>
    ''' Runs seconds*100+1 slices of 10 ms and pumps the message loop after each one, so the UI
    ''' stays responsive. A value of 0 still waits about 10 ms.
    ''' </summary>
    Friend Sub Wait(ByVal seconds As Integer)
        For i As Integer = 0 To seconds * 100
            System.Threading.Thread.Sleep(10)
            Application.DoEvents()
        Next
    End Sub
    Friend Function GetAppVersion() As String
        Dim myAssembly As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly
        Dim myVersionInfo As FileVersionInfo = FileVersionInfo.GetVersionInfo(myAssembly.Location)
        Return myVersionInfo.FileVersion
    End Function

    Private Function BuildProductVersion() As Version
        Dim fvi = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetEntryAssembly.Location)
        If fvi.ProductBuildPart > 0 AndAlso fvi.ProductPrivatePart > 0 Then
            Return New Version(fvi.ProductMajorPart, fvi.ProductMinorPart, fvi.ProductBuildPart, fvi.ProductPrivatePart)
        ElseIf fvi.ProductBuildPart > 0 Then
            Return New Version(fvi.ProductMajorPart, fvi.ProductMinorPart, fvi.ProductBuildPart)
        Else
            Return New Version(fvi.ProductMajorPart, fvi.ProductMinorPart)
        End If
    End Function

    Public Function GetAppFileVersion() As String
        Dim myAssembly As Reflection.Assembly = Reflection.Assembly.GetExecutingAssembly()
        Dim myVersionAttribute As AssemblyFileVersionAttribute =
            CType(Attribute.GetCustomAttribute(myAssembly,
                GetType(AssemblyFileVersionAttribute)), AssemblyFileVersionAttribute)
        ' Returns "Unknown" when the assembly carries no AssemblyFileVersionAttribute.
        Return If(myVersionAttribute Is Nothing, "Unknown", myVersionAttribute.Version)
    End Function
    Friend Function tru() As String
        Dim t As Type = GetType(Version)
        Dim versionString As String = t.Assembly.
        GetCustomAttributes(GetType(AssemblyInformationalVersionAttribute), False).
        Cast(Of AssemblyInformationalVersionAttribute)().First().InformationalVersion
    End Function

    ''' <summary>
    ''' With UseShellExecute, a document path opens in the application the OS associates with it.
    ''' Any failure is shown to the user in a message box instead of being thrown.
    ''' </summary>
    Friend Sub StartProcess(ByVal filename As String)
        Try
            ' Configure the process start info.
            Dim startInfo As New ProcessStartInfo() With {
                .FileName = filename,
                .UseShellExecute = True ' This allows the OS to open the file with the associated application.
            }

            ' Start the process.
            Process.Start(startInfo)
        Catch ex As Exception
            MessageBox.Show("Failed to open the file. Error: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Friend Async Function Log(ByVal logMessage As String,
                       Optional IncludeTimeStamp As Boolean = True, Optional SendToServer As Boolean = False) As Task
        ' The stamp goes only into the local file. The server copy receives the bare message.
        Dim st As String = If(IncludeTimeStamp, DateTime.Now.ToString("yyyy-MM-dd h:mm:ss tt - "), "")
        Await WriteToLogFile(st & logMessage)
        If SendToServer Then
            Await LogWeb(logMessage)
        End If
    End Function


    Friend Async Function LogWeb(logMessage As String) As Task

        ' Messages are dropped silently while the user is logged out.
        If account.isLoggedIn = True Then
            Dim msg As New WebLogMessage_
            msg.PlayerId = CurrentShip.playerId
            msg.PlayerIP = configs.userInfo.ExternalIP
            msg.ClientVersion = AppVersion
            msg.CurrentSector = CurrentSector.Sector.Id
            msg.Message = logMessage

            Try
                Await modServerAPI.PostData("/log/client", System.Text.Encoding.UTF8, JsonConvert.SerializeObject(msg), "application/json")
            Catch ex As Exception
                ' Passes False so that a failed upload is logged only locally, and does not repeat
                ' the post again and again.
                LogException(ex, False)
            End Try
        End If

    End Function

    Friend Async Function WriteToLogFile(ByVal logtext As String, Optional filePrefix As String = "tr") As Task
        ' One file per day: the prefix (default "tr"), an underscore and today's date as eight
        ' yyyyMMdd digits, inside TradeRealms\logs under GetAppDataFolder.
        Dim appPath As String = String.Format(GetAppDataFolder() & "\TradeRealms\logs\" & filePrefix & "_{0}.txt", DateTime.Today.ToString("yyyyMMdd"))

        Try
            If Not File.Exists(appPath) Then
                Dim fs As FileStream = File.Create(appPath)
                fs.Close()
            End If
            ' Adds a line break when the text lacks one, so entries appended one after another
            ' stay on separate lines.
            If logtext.EndsWith(Environment.NewLine) = False Then logtext = logtext + Environment.NewLine
            File.AppendAllText(appPath, logtext)
        Catch ex As Exception
            ' Failures go only to the debug output and are never thrown back to Log.
            Debug.WriteLine("Error writing to log: " + ex.Message)
        End Try
    End Function
End Module
''' <summary>
''' Holds a server reply read from a JObject: code, subcode, success flag, description, data and
''' tdata.
''' </summary>
Public Class sr
    Public Property code As String
    Public Property subcode As String
    Public Property success As Boolean
    Public Property desc As String
    Public Property data As String
    Public Property tdata As String
    Public Sub New(
          result As Newtonsoft.Json.Linq.JObject)
        Try
            Me.code = result.SelectToken("code")
            Me.subcode = result.SelectToken("subcode")
            Me.success = result.SelectToken("success")
            Me.desc = result.SelectToken("desc")
            Me.tdata = result.SelectToken("tdata")
            ' Decodes data only when the key exists, is non-null and is not empty; otherwise data
            ' stays Nothing. The tdata field is copied without decoding.
            If result.ContainsKey("data") And IsNothing(result.SelectToken("data")) = False Then
                If result.SelectToken("data").ToString() <> "" Then
                    Dim x As Byte() = Convert.FromBase64String(CStr(result.SelectToken("data")))
                    Me.data = System.Text.Encoding.UTF8.GetString(x)
                End If

            End If
        Catch ex As Exception
            ' Any parse or base64 error is logged with the default send-to-server flag, and fields
            ' read before the error keep their values.
            LogException(ex)
        End Try

    End Sub
End Class
