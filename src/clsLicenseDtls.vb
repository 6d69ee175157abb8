' Works out the application's licence state from the RegistrationDetails table, the application
' settings and an online registration service, and writes the result into shared variables such as
' LicenseType, LicenseFY, IsLicenseBlocked and IsLicenseMultiuser instead of returning it.
' CheckLicenseFromDB is the entry point. It finds this computer's site key, then picks a
' registration row according to whether the program runs standalone, on the server, or as a client
' of a named server. It decrypts that row's licence key into a LicenseDetailsV2 and compares its
' year with the product year. When the stored year is older, or the daily check is due, it calls
' CheckOnlineLicense, which queries the service again and inserts or updates the table row.
Imports CISPLLicense


''' <summary>
''' Each instance reads the product year once, when it is created, and reuses the site key found by
''' CheckLicenseFromDB. Callers read the outcome from the shared licence variables after the call,
''' not from a return value.
''' </summary>
Public Class clsLicenseDtls
    ''' <summary>
    ''' Site key of this computer. It is filled from the application settings, or generated, at the
    ''' start of CheckLicenseFromDB. If neither succeeds it stays empty, and the row filters below
    ''' then look for rows whose SiteKey is empty.
    ''' </summary>
    Dim strThisMachineSiteKey As String = ""
    ''' <summary>
    ''' Taken from the first item of the year combo box when the instance is built, so that list
    ''' must already hold at least one item; otherwise Items(0) throws. All year comparisons in this
    ''' class use this value.
    ''' </summary>
    Dim strProductFY As String = frmAssesseeIndex.cboFY.Items(0)

#Region "Chek license status when the txt2 Password textbox and btn1 Button is in visible false"

    ''' <summary>
    ''' ServerMachineName chooses the path. An empty name, or this computer's own name, means
    ''' standalone or server use. Any other name is handled only when blnClient is set. No value is
    ''' returned; the outcome is left in the shared licence variables.
    ''' </summary>
    Public Sub CheckLicenseFromDB(ServerMachineName As String)
        Try
            'Checking If the site key for this machine is available in application setting
            If dsApplicationSetting.Tables(0).Select("KeyName ='" & SystemInformation.ComputerName & "'").Length > 0 Then
                ' The KeyValue of the first setting whose KeyName equals the computer name becomes
                ' the cached site key.
                strThisMachineSiteKey = dsApplicationSetting.Tables(0).Select("KeyName ='" & SystemInformation.ComputerName & "'")(0).Item("KeyValue")
            End If

            'Get from windows directly if Sitekey Generated and Saved not found in appplication setting table (not at normal flow)
            If strThisMachineSiteKey = "" Then
                Try
                    ' Used only when the settings hold no key for this computer. Saving the
                    ' generated key means later calls find it at the lookup above. If generation
                    ' throws, the key stays empty and the check carries on.
                    strThisMachineSiteKey = LicenseKey.GetServerBoundSiteKey()
                    ' Stored under the computer name, so it is the same key read by the lookup at
                    ' the top of this method.
                    AddUpdateApplicationSetting(SystemInformation.ComputerName, strThisMachineSiteKey)
                Catch
                    'Do nothing... Site key check at license server will not be possible
                End Try
            End If

            ' Never changed in this method, so every CheckOnlineLicense call made from here keeps
            ' the site key passed to it rather than hashing the user ID.
            Dim IsCloudDB As Boolean = False

            'check if password is stored in registration table
            strsql = "Select * from RegistrationDetails"
            ' Every registration row is loaded once. The branches below pick rows with
            ' DataTable.Select filters instead of querying again.
            Dim dtReg As DataTable = Connect.GetTable(strsql)
            If dtReg.Rows.Count > 0 Then
                ' Only the first row is tested. A blank password there clears the whole table, so
                ' the code below treats it as having no registration and takes the API path
                ' further down.
                If dtReg.Rows(0).Item("Userpassword").ToString = "" Then
                    dtReg.Clear()
                End If
            End If

            ' Registration is stored, so the licence comes from a local row. With no rows, only
            ' the standalone or server case goes on to the API lookup.
            If dtReg.Rows.Count > 0 Then
                Dim row() As DataRow

                'IF NOT BLANK OR NETWORK HAS BEEN RUN FROM THIS MACHINE
                If String.IsNullOrEmpty(ServerMachineName) Or ServerMachineName.Trim.ToUpper = Environment.MachineName.ToUpper Then

                    'IF DIRECTORY IS NOT SHARED
                    If dtReg.Select("SiteKey='" & strThisMachineSiteKey & "'").Length > 0 Then 'SELECTING OUR SITEKEY FROM OUR LICENSE FILE
                        ' The row is matched on this computer's own site key. Without such a row
                        ' nothing is assigned in this branch, and LicenseType keeps its earlier
                        ' value.
                        row = dtReg.Select("SiteKey='" & strThisMachineSiteKey & "'")
                        LicenseUserId = row(0).Item("UserID").ToString      ' ASSIGNING USER ID
                        LicenseSiteKey = row(0).Item("SiteKey").ToString    'ASSIGNING SITEKEY
                        LicensePWD = row(0).Item("UserPassword").ToString   'ASSIGNING PASSWORD
                        If Not String.IsNullOrEmpty(row(0).Item("LicenseKey").ToString) Then
                            ' The first three characters of the stored key are skipped before
                            ' Base64 AES decryption with this computer's site key, and the JSON is
                            ' then read into LicenseDetailsV2. A key shorter than three
                            ' characters, or one that does not decrypt, throws and ends in the
                            ' outer Catch.
                            Dim Licensedetails As LicenseDetailsV2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of LicenseDetailsV2)(TPCrypto.AesDecryptBase64ToUTF8(row(0).Item("LicenseKey").ToString.Substring(3), strThisMachineSiteKey))

                            ' Only this branch checks for an empty deserialisation result. In the
                            ' branches below, a Nothing result throws at the first property read
                            ' and is logged by the outer Catch.
                            If IsNothing(Licensedetails) Then
                                LicenseType = License_Type.DEMO_ACTIVE
                            Else
                                LicenseProductName = Licensedetails.PN          'ASSIGNING PRODUCTNAME FROM OUR  KEY
                                ' Years are compared as strings, character by character, so
                                ' "2024-25" >= "2023-24" holds because '4' > '3' at the fourth
                                ' character.
                                LicenseFY = Licensedetails.Ver                  'ASSIGNING BINDED FINANCIAL YEAR FROM OUR LICENSE FILE
                                LicenseLocation = Licensedetails.LO             'ASSIGNING BINDED LOCATION FROM OUR LICENSE FILE

                                'ASSIGN WHETHER LICENSE FILE IS BLOCKED OR NOT FROM OUR LICENSE FILE
                                If Licensedetails.IsLicenseBlocked Then
                                    IsLicenseBlocked = True
                                Else
                                    IsLicenseBlocked = False
                                End If

                                'ASSIGN WHETHER LICENSE IS MULTIUSER OR NOT FROM OUR LICENSE FILE
                                If Licensedetails.IsMultiuser Then
                                    IsLicenseMultiuser = True
                                Else
                                    IsLicenseMultiuser = False
                                End If

                                'IF LICENCSE FY IS GREATER THAN PRODUCT FY AND LICENSE IS NOT BLOCKED
                                ' AND HENCE PRODUCT WILL RUN
                                If LicenseFY >= strProductFY And IsLicenseBlocked = False Then
                                    ' A current, unblocked licence is accepted at once. The online
                                    ' call below only refreshes it, at most once per calendar day.
                                    LicenseType = License_Type.LIC_VERSION
                                    'STORE CHECK DATE OF LICENSE IN DATABASE
                                    If Not String.IsNullOrEmpty(LicenseFY) Then
                                        ' True means an online check is due today.
                                        Dim blnPrevCheck As Boolean = True
                                        ' The last check date is kept in the settings under the
                                        ' computer name followed by "Checked". The DataColumn
                                        ' expression 'NAME'+'Checked' on the next line
                                        ' concatenates to the same key.
                                        If dsApplicationSetting.Tables(0).Select("KeyName ='" & SystemInformation.ComputerName & "Checked'").Length > 0 Then
                                            Dim PrevCkDate As String = dsApplicationSetting.Tables(0).Select("KeyName ='" & SystemInformation.ComputerName & "'+'Checked'")(0).Item("KeyValue")
                                            If IsDate(PrevCkDate) Then
                                                ' If the stored value is today's date, the online
                                                ' call is skipped. For example, a value saved
                                                ' earlier today as "05/03/2024" suppresses it.
                                                If CDate(PrevCkDate) = Format(Date.Now.Date, "dd/MM/yyyy") Then
                                                    blnPrevCheck = False
                                                End If
                                            End If
                                        End If
                                        ' My.Computer.Network.IsAvailable only reports whether a
                                        ' network connection exists; it does not confirm that the
                                        ' internet can be reached.
                                        If My.Computer.Network.IsAvailable And blnPrevCheck Then
                                            '<== Online check here
                                            CheckOnlineLicense(LicenseUserId, LicensePWD, LicenseSiteKey, LicenseLocation, ServerMachineName, ServerMachineName, True, IsCloudDB)
                                            ' Today's date is saved after the call whatever its
                                            ' outcome, because CheckOnlineLicense handles its own
                                            ' exceptions. A failed check is therefore not retried
                                            ' until the next day.
                                            AddUpdateApplicationSetting(SystemInformation.ComputerName & "Checked", Format(Date.Now.Date, "dd/MM/yyyy"))
                                        End If
                                    End If
                                    ' IF LICENSE FY IS SMALLER THAN PRODUCT RUNNING FY AND LICENSE IS NOT BLOCKED, VERIFY THE LICENSE ONLINE
                                ElseIf LicenseFY < strProductFY And IsLicenseBlocked = False Then
                                    ' An empty LicenseFY compares as less than any non-empty
                                    ' product year, so it lands in this branch. The guard then
                                    ' skips both the online call and the LicenseType assignment.
                                    If Not String.IsNullOrEmpty(LicenseFY) Then
                                        ' IF WE ARE CONNECTED TO INTERNET THEN VERIFY IT ONLINE
                                        If CheckForInternetConnection() Then
                                            CheckOnlineLicense(LicenseUserId, LicensePWD, LicenseSiteKey, LicenseLocation, ServerMachineName, ServerMachineName, True, IsCloudDB)
                                        Else
                                            '<== Show last financial year's Product
                                            LicenseType = License_Type.LIC_VERSION
                                        End If
                                    End If
                                    'IF LICENCSE FY IS BLOCKED THEN ,LICENSE WILL NOT RUN AND WILL BE SET TO EXPIRED
                                ElseIf IsLicenseBlocked = True Then
                                    ' A blocked licence is set to expired whatever its year.
                                    LicenseType = License_Type.DEMO_EXPIRED

                                    'ELSE THAT IS LICENSE FILE EXISTS BUT NO FY IS BINDED, IS AUTOMATICALLY RUN AS DEMO MODE
                                Else
                                    LicenseType = License_Type.DEMO_ACTIVE
                                End If
                                'ASSIGN LICENSE COMPUTER NAME
                                LicenseSiteKeyComputerName = ServerMachineName
                            End If
                        End If
                    End If

                    ' IF SERVER PATH IS PROVIDED
                ElseIf blnClient Then

                    ' CONDITION 1-IF LICENSE FILE HAS KEYS ALREADY WHICH IS EQUAL TO SERVER MACHINE NAME AND SITE KEY COMPUTER NAME 
                    If dtReg.Select("LicenseComputerName='" & ServerMachineName & "' And SiteKeyComputerName='" & ServerMachineName & "'").Length > 0 Then
                        ' This row was registered on the server for the server, as both
                        ' computer-name columns equal ServerMachineName.
                        row = dtReg.Select("LicenseComputerName='" & ServerMachineName & "' And SiteKeyComputerName='" & ServerMachineName & "'")

                        ' IF THE LICENSE COMPUTER NAME IF MULTIUSER =1 ,SET SITE KEY = CLIENT SITEKEY
                        If row(0).Item("IsMultiuser").ToString = "1" Then
                            'for multiuser find site key without hd
                            LicenseUserId = row(0).Item("UserID").ToString
                            ' For a multi-user row, the server's site key decrypts the licence. No
                            ' key of this computer is involved.
                            LicenseSiteKey = row(0).Item("SiteKey").ToString
                            LicensePWD = row(0).Item("Userpassword").ToString
                            If Not String.IsNullOrEmpty(row(0).Item("LicenseKey").ToString) Then
                                Dim Licensedetails As LicenseDetailsV2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of LicenseDetailsV2)(TPCrypto.AesDecryptBase64ToUTF8(row(0).Item("LicenseKey").ToString.Substring(3), LicenseSiteKey))

                                LicenseProductName = Licensedetails.PN
                                LicenseFY = Licensedetails.Ver
                                LicenseLocation = Licensedetails.LO

                                If Licensedetails.IsLicenseBlocked Then
                                    IsLicenseBlocked = True
                                Else
                                    IsLicenseBlocked = False
                                End If

                                If Licensedetails.IsMultiuser Then
                                    IsLicenseMultiuser = True
                                Else
                                    IsLicenseMultiuser = False
                                End If
                                If LicenseFY >= strProductFY And IsLicenseBlocked = False Then
                                    ' On this multi-user path, both an older and a current year
                                    ' give LIC_VERSION, and no online check is made.
                                    LicenseType = License_Type.LIC_VERSION
                                ElseIf LicenseFY < strProductFY And IsLicenseBlocked = False Then
                                    LicenseType = License_Type.LIC_VERSION
                                Else
                                    LicenseType = License_Type.DEMO_ACTIVE
                                End If
                                ' The server name is recorded as the site-key computer here,
                                ' because the server's key was used.
                                LicenseSiteKeyComputerName = ServerMachineName
                            End If
                        Else
                            ' IF NOT MULTIUSER, SET SITE KEY ACCORDING TO OUR MACHINE, AS WE HAVE CLIENT SITE KEYS


                            If dtReg.Select("LicenseComputerName='" & ServerMachineName & "' And SiteKey='" & strThisMachineSiteKey & "'").Length > 0 Then
                                '                           otherwise find site key with hd

                                row = dtReg.Select("LicenseComputerName='" & ServerMachineName & "' And SiteKey='" & strThisMachineSiteKey & "'")
                                ' A single-user licence needs a row that this computer registered
                                ' against the server with its own site key.
                                LicenseUserId = row(0).Item("UserID").ToString
                                LicenseSiteKey = row(0).Item("SiteKey").ToString
                                LicensePWD = row(0).Item("Userpassword").ToString
                                If Not String.IsNullOrEmpty(row(0).Item("LicenseKey").ToString) Then
                                    Dim Licensedetails As LicenseDetailsV2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of LicenseDetailsV2)(TPCrypto.AesDecryptBase64ToUTF8(row(0).Item("LicenseKey").ToString.Substring(3), LicenseSiteKey))
                                    LicenseProductName = Licensedetails.PN
                                    LicenseFY = Licensedetails.Ver
                                    LicenseLocation = Licensedetails.LO

                                    If Licensedetails.IsLicenseBlocked Then
                                        IsLicenseBlocked = True
                                    Else
                                        IsLicenseBlocked = False
                                    End If

                                    If Licensedetails.IsMultiuser Then
                                        IsLicenseMultiuser = True
                                    Else
                                        IsLicenseMultiuser = False
                                    End If
                                    If LicenseFY >= strProductFY And IsLicenseBlocked = False Then
                                        LicenseType = License_Type.LIC_VERSION
                                    ElseIf LicenseFY < strProductFY And IsLicenseBlocked = False Then
                                        If Not String.IsNullOrEmpty(LicenseFY) Then
                                            ' An older year triggers an online check. It names
                                            ' this computer as the site-key machine, so a fresh
                                            ' licence is recorded for this client.
                                            CheckOnlineLicense(LicenseUserId, LicensePWD, LicenseSiteKey, LicenseLocation, ServerMachineName, Environment.MachineName, True, IsCloudDB)
                                        End If
                                    Else
                                        LicenseType = License_Type.DEMO_ACTIVE
                                    End If
                                    ' The client, not the server, is recorded as the site-key
                                    ' computer.
                                    LicenseSiteKeyComputerName = Environment.MachineName
                                End If
                            Else

                                'GET THE POR KEY AND USER FROM THE LICENSE FILE
                                row = dtReg.Select("LicenseComputerName='" & ServerMachineName & "'")
                                ' This computer has no row of its own, so it borrows the server
                                ' row's user and password to register itself.
                                Dim UserName1 As String = row(0).Item("UserID").ToString
                                Dim Password1 As String = row(0).Item("Userpassword").ToString
                                'GET MAC LICENSE SITEKEY & CREATE LICENSEE DETAILS ENTITY
                                If Not String.IsNullOrEmpty(row(0).Item("LicenseKey").ToString) Then
                                    ' The server row is decrypted with its own SiteKey column only
                                    ' to read the location. The online registration then uses this
                                    ' computer's site key.
                                    Dim Licensedetails As LicenseDetailsV2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of LicenseDetailsV2)(TPCrypto.AesDecryptBase64ToUTF8(row(0).Item("LicenseKey").ToString.Substring(3), row(0).Item("SiteKey").ToString))
                                    'CALL FOR ONLINE LICENSE
                                    CheckOnlineLicense(UserName1, Password1, strThisMachineSiteKey, Licensedetails.LO, ServerMachineName, Environment.MachineName, True, IsCloudDB)
                                End If
                            End If
                        End If
                    ElseIf dtReg.Select("LicenseComputerName='" & ServerMachineName & "' And SiteKey='" & strThisMachineSiteKey & "'").Length > 0 Then
                        ' Same as the single-user client case above, but reached when no server
                        ' self-registration row exists.
                        row = dtReg.Select("LicenseComputerName='" & ServerMachineName & "' And SiteKey='" & strThisMachineSiteKey & "'")

                        LicenseUserId = row(0).Item("UserID").ToString
                        LicenseSiteKey = row(0).Item("SiteKey").ToString
                        LicensePWD = row(0).Item("Userpassword").ToString
                        If Not String.IsNullOrEmpty(row(0).Item("LicenseKey").ToString) Then
                            ' A Nothing result here throws at the next line, and the outer Catch
                            ' logs it.
                            Dim Licensedetails As LicenseDetailsV2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of LicenseDetailsV2)(TPCrypto.AesDecryptBase64ToUTF8(row(0).Item("LicenseKey").ToString.Substring(3), LicenseSiteKey))

                            LicenseProductName = Licensedetails.PN
                            LicenseFY = Licensedetails.Ver
                            LicenseLocation = Licensedetails.LO

                            If Licensedetails.IsLicenseBlocked Then
                                IsLicenseBlocked = True
                            Else
                                IsLicenseBlocked = False
                            End If

                            If Licensedetails.IsMultiuser Then
                                IsLicenseMultiuser = True
                            Else
                                IsLicenseMultiuser = False
                            End If
                            If LicenseFY >= strProductFY And IsLicenseBlocked = False Then
                                LicenseType = License_Type.LIC_VERSION
                            ElseIf LicenseFY < strProductFY And IsLicenseBlocked = False Then
                                If Not String.IsNullOrEmpty(LicenseFY) Then
                                    CheckOnlineLicense(LicenseUserId, LicensePWD, LicenseSiteKey, LicenseLocation, ServerMachineName, Environment.MachineName, True, IsCloudDB)
                                End If

                            Else
                                LicenseType = License_Type.DEMO_ACTIVE
                            End If
                            ' This computer is recorded as the site-key machine, as on the other
                            ' client paths.
                            LicenseSiteKeyComputerName = Environment.MachineName
                        End If
                    Else
                        ' IF NO DETAILS ARE PROVIDED WITH THE SERVER
                        If dtReg.Rows.Count > 0 Then
                            ' Last resort: any row bound to the server name provides the
                            ' credentials, and this computer is registered online with its own
                            ' site key.
                            If dtReg.Select("LicenseComputerName='" & ServerMachineName & "'").Length > 0 Then
                                row = dtReg.Select("LicenseComputerName='" & ServerMachineName & "'")
                                Dim UserName1 As String = row(0).Item("UserID").ToString
                                Dim Password1 As String = row(0).Item("Userpassword").ToString
                                If Not String.IsNullOrEmpty(row(0).Item("LicenseKey").ToString) Then
                                    ' Decrypted with the row's own SiteKey only to obtain the
                                    ' location passed on below.
                                    Dim Licensedetails As LicenseDetailsV2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of LicenseDetailsV2)(TPCrypto.AesDecryptBase64ToUTF8(row(0).Item("LicenseKey").ToString.Substring(3), row(0).Item("SiteKey").ToString))

                                    CheckOnlineLicense(UserName1, Password1, strThisMachineSiteKey, Licensedetails.LO, ServerMachineName, Environment.MachineName, True, IsCloudDB)
                                End If
                            End If
                        End If
                    End If
                End If
            ElseIf String.IsNullOrEmpty(ServerMachineName) Or ServerMachineName.Trim.ToUpper = Environment.MachineName.ToUpper Then
                ' CHECKING LICENSE VIA SITEKEY WHEN NO REGISTRATION IS STORED
                'IF THERE IS NO GIVEN SERVER MACHINE NAME ,I.E IS A WORKSTATION
                Dim siteKey As String = strThisMachineSiteKey.ToString
                ' The LicenseLocation passed here is whatever the shared variable held before this
                ' call.
                Dim regDetails = RegistrationApi.GetLicenseByTPCRN(LicenseTPCRN, siteKey, LicenseLocation, ApiProductName, Environment.MachineName, IsCloudDB)
                ' IsSuccess and a non-null RespObj are both required. Otherwise nothing is
                ' assigned or stored.
                If regDetails.IsSuccess And Not IsNothing(regDetails.RespObj) Then
                    LicenseUserId = regDetails.RespObj.UserId.ToString
                    LicensePWD = regDetails.RespObj.UserPassword.ToString
                    ' dont assign sitekey directly from licence file --because it is encrypted with hd value ,  in other casde
                    LicenseSiteKey = siteKey
                    If Not String.IsNullOrEmpty(regDetails.RespObj.EncLicDetail) Then
                        ' The encrypted detail from the service is decrypted with this computer's
                        ' site key, skipping the same three-character prefix as the stored keys.
                        Dim Licensedetails As LicenseDetailsV2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of LicenseDetailsV2)(TPCrypto.AesDecryptBase64ToUTF8(regDetails.RespObj.EncLicDetail.Substring(3), LicenseSiteKey))
                        LicenseProductName = Licensedetails.PN
                        LicenseFY = Licensedetails.Ver
                        LicenseLocation = Licensedetails.LO
                        If Licensedetails.IsLicenseBlocked Then
                            IsLicenseBlocked = True
                        Else
                            IsLicenseBlocked = False
                        End If
                        If Licensedetails.IsMultiuser Then
                            IsLicenseMultiuser = True
                        Else
                            IsLicenseMultiuser = False
                        End If
                        If LicenseFY >= strProductFY And IsLicenseBlocked = False Then
                            ' The same year rules as the stored-row paths apply here. An older,
                            ' non-empty year triggers a second, user-ID based online check.
                            LicenseType = License_Type.LIC_VERSION
                        ElseIf LicenseFY < strProductFY And IsLicenseBlocked = False Then
                            If Not String.IsNullOrEmpty(LicenseFY) Then
                                CheckOnlineLicense(LicenseUserId, LicensePWD, LicenseSiteKey, LicenseLocation, ServerMachineName, Environment.MachineName, True, IsCloudDB)
                            End If

                        Else
                            LicenseType = License_Type.DEMO_ACTIVE
                        End If
                        LicenseSiteKeyComputerName = Environment.MachineName

                        ' The fetched licence is inserted as a new row, so the next run takes the
                        ' stored-registration path. The SqlText helper doubles any quotes in the
                        ' inserted values.
                        strsql = "Insert into RegistrationDetails(UserID,UserLocation,UserPassword,LicenseComputerName,SiteKeyComputerName,SiteKey,LicenseKey,BlockLicense,IsMultiuser) " &
                                    "Values ('" & SqlText(LicenseUserId) & "','" & SqlText(LicenseLocation) & "','" & SqlText(regDetails.RespObj.UserPassword) & "','" & SqlText(ServerMachineName) & "','" & SqlText(Environment.MachineName) & "','" & SqlText(siteKey) & "','" & SqlText(regDetails.RespObj.EncLicDetail) & "'," &
                                       IIf(Licensedetails.IsLicenseBlocked, 1, 0) & "," & IIf(Licensedetails.IsMultiuser, 1, 0) & ")"
                        ' The insert runs even when CheckOnlineLicense above has already inserted
                        ' or updated a row for the same user.
                        Connect.RunSql(strsql)

                    End If
                End If
            Else
            End If
        Catch ex As Exception
            ' Any failure in the method ends here. The shared licence variables keep the values
            ' set before the exception, and only the fixed label is passed to the logger.
            Dim MyError As String = ex.Message.ToString & " " & ex.StackTrace.ToString
            Dim Temp As String = "clsLicenseDtls - CheckLicenseFormDB"
            ClsError.LogError(Temp)
            ClsError.ReportErrors()
        End Try

    End Sub

    ''' <summary>
    ''' Opens a read stream to a fixed public web address and reports True if the stream opens. Any
    ''' exception, such as a DNS failure, a timeout or a proxy error, returns False. The call blocks
    ''' until the request completes or fails.
    ''' </summary>
    Public Function CheckForInternetConnection() As Boolean
        Try
            Using client = New Net.WebClient()
                Using stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Queries the registration service by user ID and password, applies the returned licence to
    ''' the shared variables, and saves it to RegistrationDetails. LicenseMachineName and
    ''' strSiteKeyMachineName go into the two computer-name columns.
    ''' </summary>
    Public Sub CheckOnlineLicense(strUserID As String, strPassword As String, strSiteKey As String, strLocation As String, LicenseMachineName As String, strSiteKeyMachineName As String, Optional ShowResponse As Boolean = False, Optional IsCloudDB As Boolean = False)
        Try
            ' The caller's value is replaced, so the failure and exception messages below are
            ' shown on every call.
            ShowResponse = True

            ' THIS LINES MAKES GIVEN SSL PARAMETERS TO PASS THE SECURE CONNECTION
            Net.ServicePointManager.SecurityProtocol = Net.SecurityProtocolType.Tls12

            ' GETTING SITEKEY FROM THE USERID BY USING GETHASH KEY METHOD
            If IsCloudDB = True Then
                ' For a cloud database, the site key is replaced by a hash of the user ID. That
                ' key then decrypts the licence and is stored with the row.
                strSiteKey = TPCrypto.GetHashKey(strUserID)
            End If

            'Save registration details
            strsql = "Select * from RegistrationDetails"
            ' Read before the service call, so that the match below decides between update and
            ' insert against the rows as they were before this call.
            Dim DtReg As DataTable = Connect.GetTable(strsql)

            '  CALLING FOR LICENSE DETAILS BY USING OUR REGISTRATIONAPI CLASS AND GIVING PRODUCTNAME AND BOOLEAN VALUE WHETHER WE HAVE OFFLINE VERSION ALSO
            ' AFTER CALLING FOR LICENSE DETAILS ,WE GET THRESPOBJ (RESPONSE OBJECT) FROM SERVER
            ' RESPONSE FROM THE SERVER MUST HAVE ISSUCCESS = TRUE AND RESPOBJ = NOT NOTHING ,THEN WE HAVE OUR RESPONSE OBJECT CONATINED WITH LICENSE DETAILS
            Dim objreg = RegistrationApi.GetLicenseByUserID(strUserID, strPassword, strSiteKey, strLocation, ApiProductName, False, strSiteKeyMachineName)

            ' On success, the returned user and password replace the shared ones, and the site key
            ' used for the query becomes the licence site key.
            If objreg.IsSuccess And Not IsNothing(objreg.RespObj) Then

                ' ASSIGNING USERID FROM RESPONSE OBJECT
                LicenseUserId = objreg.RespObj.UserId.ToString
                LicensePWD = objreg.RespObj.UserPassword.ToString
                LicenseSiteKey = strSiteKey

                Dim blnFYUpdated As Boolean = False

                If Not String.IsNullOrEmpty(objreg.RespObj.EncLicDetail) Then
                    ' Decrypts the service's licence with the same site key that was sent,
                    ' skipping the first three characters as elsewhere.
                    Dim Licensedetails As LicenseDetailsV2 = Newtonsoft.Json.JsonConvert.DeserializeObject(Of LicenseDetailsV2)(TPCrypto.AesDecryptBase64ToUTF8(objreg.RespObj.EncLicDetail.Substring(3), LicenseSiteKey))

                    LicenseProductName = Licensedetails.PN

                    ' Tracks whether the service changed the year. For example, a stored "2023-24"
                    ' and a returned "2024-25" set the flag. An empty earlier value also sets it
                    ' when the service returns a year.
                    If LicenseFY <> Licensedetails.Ver Then
                        blnFYUpdated = True
                    End If

                    LicenseFY = Licensedetails.Ver
                    ' The location from the licence overwrites the argument, so the row match and
                    ' the update below use the service's location.
                    strLocation = Licensedetails.LO

                    If Licensedetails.IsLicenseBlocked Then
                        IsLicenseBlocked = True
                    Else
                        IsLicenseBlocked = False
                    End If

                    If Licensedetails.IsMultiuser Then
                        IsLicenseMultiuser = True
                    Else
                        IsLicenseMultiuser = False
                    End If

                    ' When the licence year equals the product year, this first branch is taken.
                    ' For example, "2024-25" against "2024-25" gives DEMO_ACTIVE or DEMO_EXPIRED
                    ' here, so the <= test below only ever sees older years.
                    If LicenseFY >= strProductFY And IsLicenseBlocked = False Then
                        If LicenseProductName = "GalreRen Challan" Then
                            LicenseType = License_Type.DEMO_ACTIVE
                        Else
                            LicenseType = License_Type.DEMO_EXPIRED
                        End If
                    ElseIf LicenseFY <= strProductFY And IsLicenseBlocked = False Then
                        ' Only a licence whose product name is exactly "GalreRen Challan" gives
                        ' LIC_VERSION. Any other product name gives DEMO_EXPIRED.
                        If LicenseProductName = "GalreRen Challan" Then
                            LicenseType = License_Type.LIC_VERSION
                        Else
                            LicenseType = License_Type.DEMO_EXPIRED
                        End If
                    Else
                        LicenseType = License_Type.DEMO_ACTIVE
                    End If
                    ' The recorded site-key computer comes from the caller, which is either the
                    ' server name or this computer's name.
                    LicenseSiteKeyComputerName = strSiteKeyMachineName.ToString

                    ' A row matching user, location and site key is updated in place. The update
                    ' leaves UserPassword as it was and refreshes the computer names, the key and
                    ' the flags.
                    If DtReg.Select("UserID ='" & LicenseUserId & "' And UserLocation='" & strLocation & "' And SiteKey='" & LicenseSiteKey & "'").Length > 0 Then
                        strsql = "Update RegistrationDetails Set LicenseComputerName ='" & SqlText(LicenseMachineName) & "', SiteKeyComputerName='" & SqlText(strSiteKeyMachineName) & "', LicenseKey='" & SqlText(objreg.RespObj.EncLicDetail) & "', BlockLicense=" & IIf(Licensedetails.IsLicenseBlocked, 1, 0) & ", IsMultiuser =" & IIf(Licensedetails.IsMultiuser, 1, 0) & " Where UserID ='" & SqlText(LicenseUserId) & "' And UserLocation='" & SqlText(strLocation) & "' And SiteKey='" & SqlText(LicenseSiteKey) & "'"
                    Else
                        ' Otherwise a complete row is inserted, including the password returned by
                        ' the service.
                        strsql = "Insert into RegistrationDetails(UserID,UserLocation,UserPassword,LicenseComputerName,SiteKeyComputerName,SiteKey,LicenseKey,BlockLicense,IsMultiuser) " &
                                "Values ('" & SqlText(LicenseUserId) & "','" & SqlText(strLocation) & "','" & SqlText(objreg.RespObj.UserPassword) & "','" & SqlText(LicenseMachineName) & "','" & SqlText(strSiteKeyMachineName) & "','" & SqlText(strSiteKey) & "','" & SqlText(objreg.RespObj.EncLicDetail) & "'," &
                                IIf(Licensedetails.IsLicenseBlocked, 1, 0) & "," & IIf(Licensedetails.IsMultiuser, 1, 0) & ")"
                    End If
                    ' Runs whichever statement was built above. A database error here is handled
                    ' by the Catch below.
                    Connect.RunSql(strsql)
                End If

                ' The year-change notice is shown even when the stored licence detail was empty,
                ' because the flag can only be set inside that block.
                If blnFYUpdated = True Then
                    MsgBox("Dear Valued Client Your License Updated for F.Y." & LicenseFY)
                End If
            Else
                If ShowResponse = True Then
                    ' A failed query changes no shared variable. It only shows the service's error
                    ' code and outcome text.
                    MsgBox(objreg.ErrorCode & " - " & objreg.TxnOutcome)
                End If
            End If
        Catch ex As Exception
            ' Exceptions, including a failed decryption or database write, are shown and logged,
            ' and they do not reach CheckLicenseFromDB. That method therefore carries on after a
            ' failed online check.
            Dim MsgErr As String = ex.Message
            If ShowResponse = True Then
                MsgBox(ex.Message)
            End If
            Dim TempFun As String = "fromRegistrationNew - CheckOnlineLicense()"
            ClsError.LogError(TempFun)
            ClsError.ReportErrors()
        End Try
    End Sub

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL string literal. For
    ''' example, a'b becomes a''b. Every value placed into the INSERT and UPDATE statements in this
    ''' class passes through it.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return Replace(value, "'", "''")
    End Function

#End Region

End Class
