Imports Newtonsoft.Json
Imports System.IO
Imports System.Net

Public Class clsAutoUpdate
    ''' <summary>
    ''' Reads version data from the update API, runs the updater when the online version differs
    ''' from strSWversion, and copies notification texts into shared GalreRen_TDS fields for other
    ''' code to display.
    ''' </summary>
    Public Shared Function CheckForUpdate() As Boolean
        Try
            Dim objWebClient As New WebClient
            Dim strReader As StreamReader
            Dim objUpdateResp As APIResp = Nothing
            Dim objDwnProduct As DownloadProductLink = Nothing
            Dim objUpdateDetails As UpdateDetsils = Nothing

            Dim strAPIUrl As String = "https://crm.peldedor.com/api/productversion?productname=GalreRen%20e-TDS&type=AutoUpdate"
            ' The first row in dsApplicationSetting's first table with KeyName 'UpdateAPIUrl'
            ' replaces the built-in address.
            If dsApplicationSetting.Tables(0).Select("KeyName ='UpdateAPIUrl'").Length > 0 Then strAPIUrl = dsApplicationSetting.Tables(0).Select("KeyName ='UpdateAPIUrl'")(0).Item("KeyValue")
            strReader = New StreamReader(objWebClient.OpenRead(strAPIUrl))


            Dim response As String = strReader.ReadToEnd
            strReader.Close()
            objWebClient.Dispose()

            ' The JSON is nested: the envelope's Data is itself a JSON string for
            ' DownloadProductLink, whose UpdateDetails is a further JSON string.
            objUpdateResp = JsonConvert.DeserializeObject(Of APIResp)(response)

            ' Only Status_cd "1" is handled; any other status leaves all shared fields unchanged.
            If objUpdateResp.Status_cd = "1" Then
                objDwnProduct = JsonConvert.DeserializeObject(Of DownloadProductLink)(objUpdateResp.Data)

                GalreRen_TDS.strOnlineVersion = objDwnProduct.Version
                GalreRen_TDS.strUpdateLink = objDwnProduct.ProductLink
                ' Version and link are saved regardless, but the comparison, the update and the
                ' message copying run only when UpdateDetails is non-empty.
                If Not String.IsNullOrEmpty(objDwnProduct.UpdateDetails) Then
                    objUpdateDetails = JsonConvert.DeserializeObject(Of UpdateDetsils)(objDwnProduct.UpdateDetails)
                    ' This is a plain string inequality, so any difference, not only a newer
                    ' number, starts the update.
                    If GalreRen_TDS.strSWversion <> GalreRen_TDS.strOnlineVersion Then
                        Dim objNotifyIcon As New NotifyIcon
                        objNotifyIcon.Icon = SystemIcons.Application
                        objNotifyIcon.BalloonTipTitle = "GalreRen Auto Update"
                        objNotifyIcon.BalloonTipText = "Update available." + vbCrLf + "Trying to Download and Install new Version GalreRen Challan " + GalreRen_TDS.strOnlineVersion + " in background."
                        objNotifyIcon.BalloonTipIcon = ToolTipIcon.Info
                        objNotifyIcon.Visible = True
                        ' Updater.Update runs on this thread while the balloon shows; the Finally
                        ' hides and disposes the tray icon even when the update throws.
                        objNotifyIcon.ShowBalloonTip(30)

                        Try
                            Dim blnUpdateStatus As Boolean = GalreRenUpdate.Updater.Update(GalreRen_TDS.strUpdateLink)
                        Finally
                            objNotifyIcon.Visible = False
                            objNotifyIcon.Dispose()
                        End Try
                    End If
                    ' Each non-empty field overwrites its shared value; empty fields keep whatever
                    ' was there before.
                    If Not String.IsNullOrEmpty(objUpdateDetails.ChangesInVersion) Then
                        GalreRen_TDS.strUpdateMsg = objUpdateDetails.ChangesInVersion
                    End If
                    If Not String.IsNullOrEmpty(objUpdateDetails.NewChangeLink) Then
                        GalreRen_TDS.strNewChangeLink = objUpdateDetails.NewChangeLink
                    End If
                    If Not String.IsNullOrEmpty(objUpdateDetails.DefaultMsg) Then
                        GalreRen_TDS.strDefaultMsg = objUpdateDetails.DefaultMsg
                    End If
                    If Not String.IsNullOrEmpty(objUpdateDetails.NotificationLink) Then
                        GalreRen_TDS.strDefaultLink = objUpdateDetails.NotificationLink
                    End If
                    If Not String.IsNullOrEmpty(objUpdateDetails.NotificationMsg) Then
                        GalreRen_TDS.strDefaultLinkDescription = objUpdateDetails.NotificationMsg
                    End If

                    ' Example: "Fixes" and "Notice" become "Fixes", a CRLF, then "Notice"; if only
                    ' one is set, the result starts or ends with the line break.
                    If GalreRen_TDS.strUpdateMsg <> "" Or GalreRen_TDS.strDefaultMsg <> "" Then
                        GalreRen_TDS.strDefaultMsg = GalreRen_TDS.strUpdateMsg + vbCrLf + GalreRen_TDS.strDefaultMsg
                    End If

                    ' A default message of exactly one space is cleared to an empty string.
                    If GalreRen_TDS.strDefaultMsg = " " Then GalreRen_TDS.strDefaultMsg = ""
                End If
            End If
        Catch ex As Exception
            ' Name-resolution and connect failures are recognised by their message text and pass
            ' silently, so running offline shows nothing; every other error appears in a message
            ' box.
            If Err.Description = "The remote name could not be resolved: 'crm.peldedor.com'" Or Err.Description = "Unable to connect to the remote server" Or Err.Description = "Error: NameResolutionFailure" Or Err.Description.StartsWith("Error: ConnectFailure") Then
            Else
                MsgBox(Err.Description)
            End If
        End Try

    End Function
End Class
