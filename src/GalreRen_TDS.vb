Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Win32
Imports System.IO
Imports System.Data.OleDb
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Module GalreRen_TDS

    ''' <summary>
    ''' Holds the one "ApplicationSetting" table that CreateApplicationSetting adds.
    ''' AddUpdateApplicationSetting reads it as Tables(0) and writes the whole set to
    ''' ApplicationSetting.xml, so that table has to exist before any update.
    ''' </summary>
    Public dsApplicationSetting As New DataSet
    Public dsUpdateSetting As New DataSet

    ''' <summary>
    ''' Shared OLE DB connection. CheckTableExist and the Check...Table routines run commands on it
    ''' directly, so it has to be open when they are called.
    ''' </summary>
    Public cnChallan As New OleDbConnection
    Public dtOption As New DataTable

    Public blnLoginSuccess As Boolean
    Public blnChromeNothing As Boolean
    Public blnDeletePermission As Boolean
    Public blnRememberSMSUserID As Boolean
    Public blnRememberSMSPassword As Boolean
    Public blnClient As Boolean
    Public strDeletePassword As String
    Public strAccessLevel As String
    Public strAppLoginUserName As String
    ''' <summary>
    ''' Filled by ProcessPANNew as a comma-separated list of single-quoted PANs and reset to empty
    ''' at the start of each run.
    ''' </summary>
    Public strMarkInvalidPANList As String
    Public blnEnablePasswordSecurity As Boolean
    Public blnAlwaysLoadChallanWiseData As Boolean
    Public strOnlineVersion, strSWversion As String
    Public strRegConnectionString As String
    Public strCurrentFinancialYear As String
    Public strPreviousFinancialYear As String
    Public strUpdateLink As String
    Public strAutoUpdateLink As String
    Public strNewChangeLink As String
    Public strSMSMobileNumbers As String
    Public strMobileNumbers As String
    Public strUpdateMsg As String
    Public strDefaultMsg As String
    Public strDefaultLinkDescription As String
    Public strDefaultLink As String
    Public blnPrintFileNo As Boolean
    Public blnAlwaysDoPANVerification As Boolean
    Public blnRoundTDS As Boolean
    Public blnAlwaysLoadPreviousFY As Boolean
    Public blnUseMobile1ForSMS As Boolean
    Public blnUseMobile2ForSMS As Boolean
    Public blnShowNewAssesseeInTPIT As Boolean
    Public strSiteKey As String
    ''' <summary>
    ''' Holds a License_Type member; until assigned it is 0, which matches none of that enum's
    ''' values.
    ''' </summary>
    Public LicenseType As License_Type
    Public LicenseProduct As License_Product
    Public LicenseFY As String
    Public LicenseTPCRN As String
    Public strStoredSiteKey As String
    Public strComputerName As String
    Public blnDownload16A As Boolean
    Public blnTANRegistration As Boolean
    Public blnDirectDownloadConsolidateFile As Boolean
    Public blnDownload27D As Boolean
    Public blnDownloadJustificationReport As Boolean
    Public blnDownloadConsolidateFile As Boolean
    Public blnDownload16 As Boolean
    Public blnDownloadFile As Boolean

    Public blnETDSStandard As Boolean
    Public blnETDSProfessional As Boolean
    Public blnETDSCorporate As Boolean
    Public IsLicenseBlocked As Boolean
    Public IsLicenseMultiuser As Boolean
    Public intInstallationType As Int16
    Public intAuthenticationMode As Int16

    Public strUserID As String
    Public strPassword As String
    Public strSMSUserID As String
    Public strSMSPassword As String

    Public strSMSHostName As String

    Public DBPath As String
    ''' <summary>
    ''' Module-wide SQL text. CheckTableExist and the Check...Table routines declare their own local
    ''' strsql, which hides this field inside them.
    ''' </summary>
    Public strsql As String
    Public strLicenseStatus As String
    Public strAssesseeName As String
    Public lnAssesseeNo As Long
    ''' <summary>
    ''' PrintSpreadSheet sets this to False before printing and again in its Finally block.
    ''' </summary>
    Public blnCancelprinting As Boolean
    Public blnNoTheme As Boolean
    Public blnUpdateSW As Boolean
    Public strWebbrowser As String
    Public LicenseUserId As String
    Public LicenseSiteKey As String
    Public LicenseProductName As String
    Public LicenseSiteKeyComputerName As String
    Public LicenseLocation As String
    Public LicensePWD As String

    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)

    ''' <summary>
    ''' Both lists run newest first. Position i in strAYList is the year after position i in
    ''' strFYList, written in "yyyy-yy" form, and strAYList has one extra, older entry at its end.
    ''' </summary>
    Public strFYList() As String = {"2023-2024", "2022-2023", "2021-2022", "2020-2021", "2019-2020", "2018-2019", "2017-2018", "2016-2017", "2015-2016", "2014-2015", "2013-2014"}
    Public strAYList() As String = {"2024-25", "2023-24", "2022-23", "2021-22", "2020-21", "2019-20", "2018-19", "2017-18", "2016-17", "2015-16", "2014-15", "2013-14"}

    ''' <summary>
    ''' Newest first in "yyyy-yyyy" form. GetAYIndex returns position + 1 for each of these entries,
    ''' so "2024-2025" at position 0 gives 1.
    ''' </summary>
    Public strChallanAY() As String = {"2024-2025", "2023-2024", "2022-2023", "2021-2022", "2020-2021", "2019-2020", "2018-2019", "2017-2018", "2016-2017",
                                       "2015-2016", "2014-2015", "2013-2014"}
    ''' <summary>
    ''' A position in this array is not a state code. Position + 1 agrees with EncodeState only part
    ''' of the way, and the two diverge at DAMAN AND DIU and again from LADAKH onwards, so lookups
    ''' should go through the name-to-code functions.
    ''' </summary>
    Public arrStateList() As String = {"ANDAMAN AND NICOBAR ISLANDS", "ANDHRA PRADESH", "ARUNACHAL PRADESH", "ASSAM", "BIHAR", "CHANDIGARH", "DADRA AND NAGAR HAVELI", "DAMAN AND DIU", "DELHI",
                                       "GOA", "GUJARAT", "HARYANA", "HIMACHAL PRADESH", "JAMMU AND KASHMIR", "KARNATAKA", "KERALA", "LADAKH", "LAKHSWADEEP", "MADHYA PRADESH", "MAHARASHTRA",
                                       "MANIPUR", "MEGHALAYA", "MIZORAM", "NAGALAND", "ORISSA", "PONDICHERRY", "PUNJAB", "RAJASTHAN", "SIKKIM", "TAMILNADU", "TELANGANA", "TRIPURA", "UTTAR PRADESH",
                                       "WEST BENGAL", "CHHATISGARH", "UTTARAKHAND", "JHARKHAND", "STATE OUTSIDE INDIA"}
    ''' <summary>
    ''' Builds the two-column key/value table (KeyName, KeyValue) and adds it to
    ''' dsApplicationSetting. AddUpdateApplicationSetting relies on this column order when it fills
    ''' a new row by position. Calling this a second time on the same DataSet throws, because a
    ''' table with that name is already there.
    ''' </summary>
    Public Sub CreateApplicationSetting()
        Dim dtConfig As New DataTable("ApplicationSetting")
        Dim oColumn As DataColumn
        oColumn = New DataColumn("KeyName")
        dtConfig.Columns.Add(oColumn)
        oColumn = New DataColumn("KeyValue")
        dtConfig.Columns.Add(oColumn)
        dsApplicationSetting.Tables.Add(dtConfig)
    End Sub
    ''' <summary>
    ''' Spells out a value from 0 to 255 by the length of its decimal text. One digit picks a word
    ''' directly. Two digits use the teen words for 11–19, otherwise a tens word plus the units word
    ''' when the units digit is not 0, with 10 handled on its own. Three digits recurse on the first
    ''' digit and the last two, so 125 gives "One" + " Hundred " + "Twenty Five".
    ''' </summary>
    Public Function AmtPartToWords(ByVal Amt As Byte) As String
        On Error GoTo L9

        Dim Digit2 As String
        Dim Digit1 As String
        Dim DigitCount As Byte
        Dim strAns As String

        ' Str puts a leading space before non-negative numbers (7 becomes " 7"), so the text is
        ' trimmed before its length is measured and before digits are taken from it.
        If Len(Trim(Str(Amt))) = 2 Then
            If Amt = 10 Then
                AmtPartToWords = "Ten"
                Exit Function
            End If
            Digit1 = Microsoft.VisualBasic.Left(Trim(Str(Amt)), 1)
            Digit2 = Microsoft.VisualBasic.Right(Trim(Str(Amt)), 1)
            DigitCount = 2

        End If

        ' On the three-digit path Digit2 keeps two characters: 105 gives "05", which Val turns
        ' into 5 for the recursive call.
        If Len(Trim(Str(Amt))) = 3 Then
            If Amt = 100 Then
                AmtPartToWords = "Hundred"
                Exit Function
            End If
            Digit1 = Microsoft.VisualBasic.Left(Trim(Str(Amt)), 1)
            Digit2 = Microsoft.VisualBasic.Right(Trim(Str(Amt)), 2)
            DigitCount = 3

        End If
        ' DigitCount stays 0 for single-digit values because neither length test matched, so this
        ' branch handles 0–9.
        If DigitCount < 2 Then
            Select Case Amt
                Case 0
                    strAns = "Zero"
                Case 1
                    strAns = "One"
                Case 2
                    strAns = "Two"
                Case 3
                    strAns = "Three"
                Case 4
                    strAns = "Four"
                Case 5
                    strAns = "Five"
                Case 6
                    strAns = "Six"
                Case 7
                    strAns = "Seven"
                Case 8
                    strAns = "Eight"
                Case 9
                    strAns = "Nine"
            End Select

        Else
            If DigitCount = 3 Then

                strAns = AmtPartToWords(Val(Digit1)) + " Hundred " + AmtPartToWords(Val(Digit2))
            Else

                ' 10 was answered earlier, and 11–19 are matched on the whole value first, so the
                ' tens words below only serve 20–99.
                Select Case Amt
                    Case 11
                        strAns = "Eleven"
                    Case 12
                        strAns = "Twelve"
                    Case 13
                        strAns = "Thirteen"
                    Case 14
                        strAns = "Fourteen"
                    Case 15
                        strAns = "Fifteen"
                    Case 16
                        strAns = "Sixteen"
                    Case 17
                        strAns = "Seventeen"
                    Case 18
                        strAns = "Eighteen"
                    Case 19
                        strAns = "Nineteen"
                    Case Else
                        Select Case Digit1
                            Case "2"
                                strAns = "Twenty"
                            Case "3"
                                strAns = "Thirty"
                            Case "4"
                                strAns = "Forty"
                            Case "5"
                                strAns = "Fifty"
                            Case "6"
                                strAns = "Sixty"
                            Case "7"
                                strAns = "Seventy"
                            Case "8"
                                strAns = "Eighty"
                            Case "9"
                                strAns = "Ninety"
                        End Select
                        ' Digit2 is text here and the comparison with 0 converts it. So 40 returns
                        ' just "Forty", while 47 appends the units word to give "Forty Seven".
                        If Digit2 <> 0 Then
                            strAns = strAns + " " + AmtPartToWords(Val(Digit2))
                        End If
                End Select
            End If
        End If

        AmtPartToWords = strAns
        Exit Function
L8:
        Exit Function
' Any runtime error shows a message box and the function returns without an assigned value, which
' is Nothing for a String.
L9:
        MsgBox("GalreRen TDS - AmtPartToWords :" + Err.Description)
        Resume L8
    End Function

    ''' <summary>
    ''' Splits a non-negative amount into Indian-system groups: crore (10,000,000), lakh (100,000),
    ''' thousand, hundred and the rest. Each non-zero group is spelled with AmtPartToWords followed
    ''' by its group name. Example 12345678: 1 crore, 23 lakh, 45 thousand, 6 hundred, 78, giving
    ''' "One Crore Twenty Three Lakh Forty Five Thousand Six Hundred Seventy Eight". Zero gives an
    ''' empty string.
    ''' </summary>
    Public Function AmtToWords(ByVal Amount As Long) As String
        'Method used for verifying number and converting it into words
        Dim CrorePart As Long
        Dim LakhPart As Long
        Dim ThousandPart As Long
        Dim HundredPart As Long
        Dim OtherPart As Long
        Dim strAns As String

        On Error GoTo L1
        ' Negative amounts return "" at once, with no message box.
        If Amount < 0 Then
            AmtToWords = ""
            Exit Function
        End If

        strAns = ""

        OtherPart = Amount
        ' Removing the remainder before dividing makes the quotient a whole number. Only the crore
        ' group can exceed 99. AmtPartToWords takes a Byte, so a crore group above 255 fails that
        ' conversion and ends in this function's error handler.
        CrorePart = (OtherPart - (OtherPart Mod 10000000)) / 10000000
        If CrorePart > 0 Then
            strAns = AmtPartToWords(CrorePart)
            strAns = strAns & " Crore "
        End If

        ' Subtracting each group's value leaves the smaller remainder for the next step, so the
        ' lakh, thousand and hundred groups are at most 99, 99 and 9.
        OtherPart = OtherPart - (CrorePart * 10000000)

        LakhPart = (OtherPart - (OtherPart Mod 100000)) / 100000
        If LakhPart > 0 Then
            strAns = strAns & AmtPartToWords(LakhPart)
            strAns = strAns & " Lakh "
        End If

        OtherPart = OtherPart - (LakhPart * 100000)

        ThousandPart = (OtherPart - (OtherPart Mod 1000)) / 1000
        If ThousandPart > 0 Then
            strAns = strAns & AmtPartToWords(ThousandPart)
            strAns = strAns & " Thousand "
        End If

        OtherPart = OtherPart - (ThousandPart * 1000)

        HundredPart = (OtherPart - (OtherPart Mod 100)) / 100

        If HundredPart > 0 Then
            strAns = strAns & AmtPartToWords(HundredPart)
            strAns = strAns & " Hundred "
        End If

        OtherPart = OtherPart - (HundredPart * 100)

        ' The last group (0–99) gets no suffix and no trailing space. Each earlier suffix ends
        ' with a space so the words stay separated.
        If OtherPart > 0 Then
            strAns = strAns & AmtPartToWords(OtherPart)
            strAns = strAns & ""
        End If

        AmtToWords = strAns

        Exit Function
L0:
        Exit Function
L1:
        MsgBox("GalreRen TDS : AmtToWords :" + Err.Description)
        Resume L0
    End Function

    ''' <summary>
    ''' Inserts or updates one key. Doubling single quotes keeps the name valid inside the
    ''' DataTable.Select filter, so "it's" becomes "it''s". A matching row has its value
    ''' overwritten. Otherwise a blank row is appended and filled by column position (0 = KeyName, 1
    ''' = KeyValue) at the old row count, which is the new row's index.
    ''' </summary>
    Public Sub AddUpdateApplicationSetting(ByVal KeyName As String, ByVal KeyValue As String)
        Dim intRowLen As Int16
        Dim dtSetting As DataTable
        Dim strKeyFilter As String = Replace(KeyName, "'", "''")
        dtSetting = dsApplicationSetting.Tables(0)
        intRowLen = dtSetting.Rows.Count
        ' Select is run twice with the same escaped filter, once to test for a match and once to
        ' update the first match.
        If dtSetting.Select("KeyName = '" & strKeyFilter & "'").Length > 0 Then
            dtSetting.Select("KeyName = '" & strKeyFilter & "'")(0)("KeyValue") = KeyValue
        Else
            intRowLen = intRowLen
            dtSetting.Rows.Add(dtSetting.NewRow)
            dtSetting.Rows((intRowLen))(0) = KeyName
            dtSetting.Rows((intRowLen))(1) = KeyValue
        End If
        ' Every call rewrites the whole dataset to ApplicationSetting.xml in the startup folder,
        ' so a failure to write there surfaces as an exception to the caller.
        dsApplicationSetting.WriteXml(Application.StartupPath & "\ApplicationSetting.xml")
    End Sub

    ''' <summary>
    ''' Maps a section code to "code - description" text. Matching is exact and case-sensitive, and
    ''' an unknown code gives "". The short forms "CQ" and "CR" produce the same text as "6CQ" and
    ''' "6CR". No return type is declared, so callers receive an Object holding a String.
    ''' </summary>
    Public Function EncodeNatureOfPayment(ByVal strCode As String)
        Dim strNature As String = ""
        Select Case strCode
            Case "193"
                strNature = "193 - Interest on Securities"
            Case "194"
                strNature = "194 - Dividend"
            Case "195"
                strNature = "195 - Other sums payable to a non-resident"
            Case "4BA"
                strNature = "4BA - Certain income from units of a business trust"
            Case "4BB"
                strNature = "4BB - Winning from Horse race"
            Case "4DA"
                strNature = "4DA - Payment in respect of life insurance policy"
            Case "4EE"
                strNature = "4EE - Payments in respect of Deposits under National Saving Schemes"
            Case "4LA"
                strNature = "4LA - Payment of Compensation on Acquisition of Certain Immovable property"
            Case "4LB"
                strNature = "4LB - Income by way of interest from infrastructure debt fund payable to a non-resident"
            Case "4LC"
                strNature = "4LC - Income by way of interest from specified company payable to a non-resident"
            Case "6CA"
                strNature = "6CA - Alcoholic liquor for human consumption"
            Case "6CB"
                strNature = "6CB - Timber obtained under forest lease"
            Case "6CC"
                strNature = "6CC - Timber obtained other than forest lease"
            Case "6CD"
                strNature = "6CD - Any other forest produce not being timber or tendu leaves"
            Case "6CE"
                strNature = "6CE - Scrap"
            Case "6CF"
                strNature = "6CF - Parking Lot"
            Case "6CG"
                strNature = "6CG - Toll Plaza"
            Case "6CH"
                strNature = "6CH - Mining and Quarrying"
            Case "6CI"
                strNature = "6CI - Tendu Leaves"
            Case "6CJ"
                strNature = "6CJ - Minerals"
            Case "6CK"
                strNature = "6CK - Bullion and Jewellery"
            Case "92A"
                strNature = "92A - Payment to Govt. Employees other than Union Govt. employees"
            Case "92B"
                strNature = "92B - Payment of Employees other than Govt. Employees"
            Case "94A"
                strNature = "94A - Interest other than Interest on Securities"
            Case "94B"
                strNature = "94B - Winning from lotteries and crossword puzzles"
            Case "94C"
                strNature = "94C - Payment of contractors and sub-contractors"
            Case "94D"
                strNature = "94D - Insurence commission"
            Case "94E"
                strNature = "94E - Payments to non-resident Sportsmen/Sport Associations"
            Case "94F"
                strNature = "94F - Payments on account of Re-purchase of Units by Mutual Funds of UTI"
            Case "94G"
                strNature = "94G - Commission,prize etc. on sale of Lottery tickets"
            Case "94H"
                strNature = "94H - Commission or Brokerage"
            Case "94I"
                strNature = "94I - Rent "
            Case "94J"
                strNature = "94J - Fees for Professional or Technical Services"
            Case "94K"
                strNature = "94K - Income Payable to a resident assesse in respect of units of a specified Mutual Fund or of the Units of the UTI"
            Case "94N"
                strNature = "94N - Payment of certain amounts in cash"
            Case "94L"
                strNature = "94L - Payment of Compensation on Acquisition of Certain Immovable property"
            Case "96A"
                strNature = "96A - Income in respect of Units of non-residents"
            Case "96B"
                strNature = "96B - Payments in respect of Units to an Offshore Fund"
            Case "96C"
                strNature = "96C - Income from foreign currency Bonds or Shares of Indian company payable to a non-resident"
            Case "96D"
                strNature = "96D - Income of Foreign Institutional investors from securities"
            Case "2AA"
                strNature = "2AA - Payment of accumulated balance due to an employee"
            Case "92D"
                strNature = "2AA - Payment of accumulated balance due to an employee"
            Case "LBB"
                strNature = "LBB - Income in respect of units of investment fund"
            Case "6CL"
                strNature = "6CL - TCS on sale of Motor vehicle"
            Case "6CM"
                strNature = "6CM - TCS on sale in cash of any goods (other than bullion/jewellery)"
            Case "6CN"
                strNature = "6CN - TCS on providing of any services (other than Ch-XVII-B)"
            Case "LBC"
                strNature = "LBC - Income in respect of investment in securitization trust"
            Case "4IC"
                strNature = "4IC - Payment under specified agreement"
            Case "6CO"
                strNature = "6CO - TCS on foreign remittance"
            Case "6CP"
                strNature = "6CP - Remittance under LRS for educational loan taken from financial institution mentioned in section 80E"
            Case "CQ", "6CQ"
                strNature = "6CQ - Remittance under LRS for purpose other than for purchase of overseas tour package or for educational loan taken from financial institution"
            Case "CR", "6CR"
                strNature = "6CR - TCS on sale of Goods"
            Case "94O"
                strNature = "94O - TDS on E-commerce transations"

        End Select
        Return strNature
    End Function

    ''' <summary>
    ''' Returns the 1-based position of a "yyyy-yyyy" year, newest first. The first twelve cases
    ''' line up with strChallanAY (position + 1), and the cases continue to older years up to 26.
    ''' Any other string, including the short form "2024-25", returns 0, the Long default.
    ''' </summary>
    Public Function GetAYIndex(ByVal strChallanAY As String) As Long
        Select Case strChallanAY
            Case "2024-2025"
                GetAYIndex = 1
            Case "2023-2024"
                GetAYIndex = 2
            Case "2022-2023"
                GetAYIndex = 3
            Case "2021-2022"
                GetAYIndex = 4
            Case "2020-2021"
                GetAYIndex = 5
            Case "2019-2020"
                GetAYIndex = 6
            Case "2018-2019"
                GetAYIndex = 7
            Case "2017-2018"
                GetAYIndex = 8
            Case "2016-2017"
                GetAYIndex = 9
            Case "2015-2016"
                GetAYIndex = 10
            Case "2014-2015"
                GetAYIndex = 11
            Case "2013-2014"
                GetAYIndex = 12
            Case "2012-2013"
                GetAYIndex = 13
            Case "2011-2012"
                GetAYIndex = 14
            Case "2010-2011"
                GetAYIndex = 15
            Case "2009-2010"
                GetAYIndex = 16
            Case "2008-2009"
                GetAYIndex = 17
            Case "2007-2008"
                GetAYIndex = 18
            Case "2006-2007"
                GetAYIndex = 19
            Case "2005-2006"
                GetAYIndex = 20
            Case "2004-2005"
                GetAYIndex = 21
            Case "2003-2004"
                GetAYIndex = 22
            Case "2002-2003"
                GetAYIndex = 23
            Case "2001-2002"
                GetAYIndex = 24
            Case "2000-2001"
                GetAYIndex = 25
            Case "1999-2000"
                GetAYIndex = 26
        End Select
    End Function
    ''' <summary>
    ''' Case-insensitive name-to-code map with its own numbering, which differs from EncodeState:
    ''' here ANDHRA PRADESH is "02" and ANDAMAN AND NICOBAR ISLANDS is "03". Three spellings of
    ''' Chhattisgarh are accepted, as are both ORISSA and ODISHA. Surrounding spaces are not
    ''' trimmed. Every unmatched name, like "OTHERS" itself, returns "99".
    ''' </summary>
    Public Function EncodeStateForEpayment2(ByVal strState As String) As String
        Dim strStateCode As String = ""
        Select Case UCase(strState)
            Case "ANDHRA PRADESH"
                strStateCode = "02"
            Case "ANDAMAN AND NICOBAR ISLANDS"
                strStateCode = "03"
            Case "ARUNACHAL PRADESH"
                strStateCode = "04"
            Case "ASSAM"
                strStateCode = "05"
            Case "BIHAR"
                strStateCode = "06"
            Case "CHANDIGARH"
                strStateCode = "07"
            Case "CHHATTISGARH", "CHHATISHGARH", "CHHATISGARH"
                strStateCode = "08"
            Case "DADRA AND NAGAR HAVELI"
                strStateCode = "09"
            Case "DELHI"
                strStateCode = "10"
            Case "GOA"
                strStateCode = "11"
            Case "GUJARAT"
                strStateCode = "12"
            Case "HARYANA"
                strStateCode = "13"
            Case "HIMACHAL PRADESH"
                strStateCode = "14"
            Case "JAMMU AND KASHMIR"
                strStateCode = "15"
            Case "JHARKHAND"
                strStateCode = "16"
            Case "KARNATAKA"
                strStateCode = "17"
            Case "KERALA"
                strStateCode = "18"
            Case "LADAKH"
                strStateCode = "19"
            Case "LAKHSWADEEP"
                strStateCode = "20"
            Case "MADHYA PRADESH"
                strStateCode = "21"
            Case "MAHARASHTRA"
                strStateCode = "22"
            Case "MANIPUR"
                strStateCode = "23"
            Case "MEGHALAYA"
                strStateCode = "24"
            Case "MIZORAM"
                strStateCode = "25"
            Case "NAGALAND"
                strStateCode = "26"
            Case "ORISSA", "ODISHA"
                strStateCode = "27"
            Case "PONDICHERRY"
                strStateCode = "28"
            Case "PUNJAB"
                strStateCode = "29"
            Case "RAJASTHAN"
                strStateCode = "30"
            Case "SIKKIM"
                strStateCode = "31"
            Case "TAMILNADU"
                strStateCode = "32"
            Case "TELANGANA"
                strStateCode = "33"
            Case "TRIPURA"
                strStateCode = "34"
            Case "UTTAR PRADESH"
                strStateCode = "35"
            Case "UTTARANCHAL", "UTTARAKHAND"
                strStateCode = "36"
            Case "WEST BENGAL"
                strStateCode = "37"
            Case "OTHERS"
                strStateCode = "99"
            Case Else
                strStateCode = "99"
        End Select
        Return strStateCode
    End Function


    ''' <summary>
    ''' Checks a 16-character pattern position by position: 1–4 letters, 5–9 digits, 10 a letter, 11
    ''' '.', 12 'Z', 13 a letter, 14–16 digits. The range tests are exclusive: strictly between "@"
    ''' and "[" means uppercase A–Z, and strictly between "/" and ":" means a digit 0–9, under
    ''' binary comparison. "ABCD12345E.ZF678" passes. The first failing position returns False at
    ''' once.
    ''' </summary>
    Public Function CheckITDREIN(ByVal strITDREIN As String) As Boolean
        On Error Resume Next
        Dim intCnt As Int32
        CheckITDREIN = True
        ' Both the trimmed and the raw length must be 16, so leading or trailing spaces fail
        ' instead of being trimmed away.
        If Len(Trim(strITDREIN)) <> 16 Or Len(strITDREIN) <> 16 Then
            CheckITDREIN = False
        Else
            For intCnt = 1 To 4
                If Mid(strITDREIN, intCnt, 1) <= "@" Or Mid(strITDREIN, intCnt, 1) >= "[" Then
                    CheckITDREIN = False
                    Exit Function
                End If
            Next
            For intCnt = 5 To 9
                If Mid(strITDREIN, intCnt, 1) <= "/" Or Mid(strITDREIN, intCnt, 1) >= ":" Then
                    CheckITDREIN = False
                    Exit Function
                End If
            Next
            For intCnt = 14 To 16
                If Mid(strITDREIN, intCnt, 1) <= "/" Or Mid(strITDREIN, intCnt, 1) >= ":" Then
                    CheckITDREIN = False
                    Exit Function
                End If
            Next


            If Mid(strITDREIN, 10, 1) <= "@" Or Mid(strITDREIN, 10, 1) >= "[" Then
                CheckITDREIN = False
                Exit Function
            End If
            ' The separator '.' and the literal 'Z' are compared exactly, so a lower-case 'z'
            ' fails.
            If Mid(strITDREIN, 11, 1) <> "." Then
                CheckITDREIN = False
                Exit Function
            End If
            If Mid(strITDREIN, 12, 1) <> "Z" Then
                CheckITDREIN = False
                Exit Function
            End If
            If Mid(strITDREIN, 13, 1) <= "@" Or Mid(strITDREIN, 13, 1) >= "[" Then
                CheckITDREIN = False
                Exit Function
            End If

        End If
    End Function

    ''' <summary>
    ''' Uses the same exclusive-range tests on a 10-character value. Positions 1–3 and 5 must be
    ''' uppercase letters, 6–9 digits and 10 a letter. Position 4 must be one of P, H, C, J, F, A,
    ''' T, B, L or G. "ABCPE1234F" passes, "ABCXE1234F" fails on the fourth character, and
    ''' lower-case input fails on the first.
    ''' </summary>
    Public Function CheckPan(ByVal strPAN As String) As Boolean
        On Error Resume Next
        Dim intCount As Int32
        CheckPan = True
        ' Both the trimmed and the raw length must be 10, so padded input fails even when the PAN
        ' inside it would pass.
        If Len(Trim(strPAN)) <> 10 Or Len(strPAN) <> 10 Then
            CheckPan = False
        Else
            For intCount = 1 To 3
                If Mid(strPAN, intCount, 1) <= "@" Or Mid(strPAN, intCount, 1) >= "[" Then
                    CheckPan = False
                    Exit Function
                End If
            Next
            For intCount = 6 To 9
                If Mid(strPAN, intCount, 1) <= "/" Or Mid(strPAN, intCount, 1) >= ":" Then
                    CheckPan = False
                    Exit Function
                End If
            Next

            ' Position 4 must be one of these ten letters. Any other character, including an
            ' uppercase letter outside the set, returns False.
            If Mid(strPAN, 4, 1) <> "P" And Mid(strPAN, 4, 1) <> "H" And Mid(strPAN, 4, 1) <> "C" And Mid(strPAN, 4, 1) <> "J" And Mid(strPAN, 4, 1) <> "F" And Mid(strPAN, 4, 1) <> "A" And Mid(strPAN, 4, 1) <> "T" And Mid(strPAN, 4, 1) <> "B" And Mid(strPAN, 4, 1) <> "L" And Mid(strPAN, 4, 1) <> "G" Then
                CheckPan = False
                Exit Function
            End If

            If Mid(strPAN, 5, 1) <= "@" Or Mid(strPAN, 5, 1) >= "[" Then
                CheckPan = False
                Exit Function
            End If

            If Mid(strPAN, 10, 1) <= "@" Or Mid(strPAN, 10, 1) >= "[" Then
                CheckPan = False
                Exit Function
            End If

        End If
    End Function


    ''' <summary>
    ''' Prints only the active sheet of the given control. The job opens in a preview window with no
    ''' printer dialog, with shadows and colour off, borders on, and the given header and footer.
    ''' blnCancelprinting is reset in Finally, so it ends False whether printing succeeds or throws.
    ''' </summary>
    Public Sub PrintSpreadSheet(ByVal sprActiveCintrol As System.Windows.Forms.Control, Optional ByVal strSheetHeader As String = "", Optional ByVal strSheetFooter As String = "GalreRen Challan")
        'To Print Spreadsheet
        Dim mySheetView As New FarPoint.Win.Spread.SheetView
        Dim mySpread As FarPoint.Win.Spread.FpSpread

        Try

            blnCancelprinting = False
            If blnCancelprinting Then Exit Sub

            ' Implicit narrowing from Control to FpSpread. Any other control type throws here, and
            ' the Catch reports it in a message box instead of printing.
            mySpread = sprActiveCintrol
            mySheetView = mySpread.ActiveSheet

            mySheetView.PrintInfo.ShowShadows = False
            mySheetView.PrintInfo.Header = strSheetHeader
            mySheetView.PrintInfo.Footer = strSheetFooter
            mySheetView.PrintInfo.ShowBorder = True
            mySheetView.PrintInfo.UseMax = True
            mySheetView.PrintInfo.ShowColor = False
            mySheetView.PrintInfo.JobName = "GalreRen Challan"
            mySheetView.PrintInfo.Preview = True
            mySheetView.PrintInfo.ShowPrintDialog = False
            mySpread.PrintSheet(mySpread.ActiveSheetIndex)

        Catch ex As Exception
            MsgBox("GalreRen TDS - PrintSpreadsheet : " + Err.Description)
        Finally
            blnCancelprinting = False
        End Try
    End Sub
    ''' <summary>
    ''' Reads codes in the two-digit numbering that EncodeState and StateNameToCode produce. The
    ''' code is trimmed, and 1–9 are accepted both padded and bare, so "05" and "5" both give BIHAR.
    ''' "99" gives "Others" and any other value gives "". There is no error handler, so a Nothing
    ''' argument raises NullReferenceException from Trim. Returns an Object.
    ''' </summary>
    Public Function DecodeState(ByVal strState As String)
        Dim strStateName As Object = ""
        Select Case strState.Trim()
            Case "01", "1"
                strStateName = "ANDAMAN AND NICOBAR ISLANDS"
            Case "02", "2"
                strStateName = "ANDHRA PRADESH"
            Case "03", "3"
                strStateName = "ARUNACHAL PRADESH"
            Case "04", "4"
                strStateName = "ASSAM"
            Case "05", "5"
                strStateName = "BIHAR"
            Case "06", "6"
                strStateName = "CHANDIGARH"
            Case "07", "7"
                strStateName = "DADRA AND NAGAR HAVELI"
            Case "08", "8"
                strStateName = "DADRA AND NAGAR HAVELI"
            Case "09", "9"
                strStateName = "DELHI"
            Case "10"
                strStateName = "GOA"
            Case "11"
                strStateName = "GUJARAT"
            Case "12"
                strStateName = "HARYANA"
            Case "13"
                strStateName = "HIMACHAL PRADESH"
            Case "14"
                strStateName = "JAMMU AND KASHMIR"
            Case "15"
                strStateName = "KARNATAKA"
            Case "16"
                strStateName = "KERALA"
            Case "17"
                strStateName = "LAKHSWADEEP"
            Case "18"
                strStateName = "MADHYA PRADESH"
            Case "19"
                strStateName = "MAHARASHTRA"
            Case "20"
                strStateName = "MANIPUR"
            Case "21"
                strStateName = "MEGHALAYA"
            Case "22"
                strStateName = "MIZORAM"
            Case "23"
                strStateName = "NAGALAND"
            Case "24"
                strStateName = "ODISHA"
            Case "25"
                strStateName = "PONDICHERRY"
            Case "26"
                strStateName = "PUNJAB"
            Case "27"
                strStateName = "RAJASTHAN"
            Case "28"
                strStateName = "SIKKIM"
            Case "29"
                strStateName = "TAMILNADU"
            Case "30"
                strStateName = "TRIPURA"
            Case "31"
                strStateName = "UTTAR PRADESH"
            Case "32"
                strStateName = "WEST BENGAL"
            Case "33"
                strStateName = "CHHATISHGARH"
            Case "34"
                strStateName = "UTTARAKHAND"
            Case "35"
                strStateName = "JHARKHAND"
            Case "36"
                strStateName = "TELANGANA"
            Case "37"
                strStateName = "LADAKH"
            Case "99"
                strStateName = "Others"
            Case Else
                strStateName = ""
        End Select
        DecodeState = strStateName
    End Function

    ''' <summary>
    ''' Turns a one-letter code into its category text; it is the reverse of EncodeDeductorType, and
    ''' matching is case-sensitive. An unknown code leaves the local unassigned, so the result is
    ''' Nothing rather than "".
    ''' </summary>
    Public Function DecodeDeductorType(ByVal strDeductorCode As String) As String
        Dim strDeductorName As String
        Select Case strDeductorCode
            Case "A"
                strDeductorName = "Central Government"
            Case "S"
                strDeductorName = "State Government"
            Case "D"
                strDeductorName = "Statutory body (Central Govt.)"
            Case "E"
                strDeductorName = "Statutory body (State Govt.)"
            Case "G"
                strDeductorName = "Autonomous body (Central Govt.)"
            Case "H"
                strDeductorName = "Autonomous body (State Govt.)"
            Case "L"
                strDeductorName = "Local Authority (Central Govt.)"
            Case "N"
                strDeductorName = "Local Authority (State Govt.)"
            Case "K"
                strDeductorName = "Company"
            Case "M"
                strDeductorName = "Branch / Division of Company"
            Case "P"
                strDeductorName = "Association of Person (AOP)"
            Case "T"
                strDeductorName = "Association of Person (Trust)"
            Case "J"
                strDeductorName = "Artificial Juridical Person"
            Case "B"
                strDeductorName = "Body of Individuals"
            Case "Q"
                strDeductorName = "Individual/HUF"
            Case "F"
                strDeductorName = "Firm"
            Case Else

        End Select
        DecodeDeductorType = strDeductorName
    End Function

    ''' <summary>
    ''' Turns a code into a list index. Val reads leading digits, so "05" gives 5 and "" gives 0.
    ''' Only 99 is remapped, to 57. EncodeMinistryName reverses this, turning 57 (and 58) back into
    ''' "99".
    ''' </summary>
    Public Function DecodeMinistryName(ByVal strCode As String) As Integer
        Dim intMinistryCode As Integer = Val(strCode)
        DecodeMinistryName = IIf(intMinistryCode = 99, 57, intMinistryCode)
    End Function
    ''' <summary>
    ''' Upper-cases the input and returns True only when it exactly equals one of the listed
    ''' three-letter codes. Anything else, including a longer string, returns False. CheckTAN uses
    ''' it on the first three characters.
    ''' </summary>
    Public Function TANTDSCircle(ByVal strTDSCircle As String) As Boolean
        Dim strCircle As String = UCase(strTDSCircle)

        Select Case strCircle
            Case "AGR", "AHM", "ALD", "AMR", "BBN", "BLR", "BPL", "BRD", "CAL", "CHE", "CHN", "CMB", "DEL", "HYD", "JBP", "JDH", "JLD", "JPR", "KLP",
                "KNP", "LKN", "MRI", "MRT", "MUM", "NGP", "NSK", "PNE", "PTL", "PTN", "RCH", "RKT", "RTK", "SHL", "SRT", "TVD", "VPN"
                Return True
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Checks a 10-character value. The first three characters must be a listed code, characters
    ''' 1–4 uppercase letters and 5–9 digits. The last character is tied to the five digits through
    ''' their remainder modulo 7. The checks stop at the first failure.
    ''' </summary>
    Public Function CheckTAN(ByVal strTAN As String) As Boolean
        CheckTAN = True
        Dim strTANPart As String
        Dim strTANNumber As String
        Dim strCharacter As String
        ' Length is checked on the raw string, so surrounding spaces fail, and the Mid calls below
        ' can rely on all 10 positions existing.
        If Len(strTAN) <> 10 Then
            CheckTAN = False
            Exit Function
        End If
        strTANPart = Mid(strTAN, 1, 4)
        strTANNumber = Mid(strTAN, 5, 5)
        strCharacter = Mid(strTAN, 10, 1)

        ' The circle test ignores case, but the letter loop that follows rejects lower case
        ' anyway.
        If TANTDSCircle(Mid(strTANPart, 1, 3)) = False Then
            CheckTAN = False
            Exit Function
        End If
        For iCnt = 1 To 4
            If Mid(strTANPart, iCnt, 1) <= "@" Or Mid(strTANPart, iCnt, 1) >= "[" Then
                CheckTAN = False
                Exit Function
            End If
        Next
        For iCnt = 5 To 9
            If Mid(strTAN, iCnt, 1) <= "/" Or Mid(strTAN, iCnt, 1) >= ":" Then
                CheckTAN = False
                Exit Function
            End If
        Next

        Dim intDivided As Integer

        ' Remainder r allows the r-th letter of A–G or of H–N: 0 gives A/H, 1 gives B/I, and so on
        ' to 6 for G/N. Example: 12345 mod 7 = 4 (7 × 1763 = 12341), so the last character must be
        ' E or L, and "DELA12345E" passes.
        intDivided = Val(strTANNumber) Mod 7
        Select Case intDivided
            Case 0
                If strCharacter <> "A" And strCharacter <> "H" Then CheckTAN = False : Exit Function
            Case 1
                If strCharacter <> "B" And strCharacter <> "I" Then CheckTAN = False : Exit Function
            Case 2
                If strCharacter <> "C" And strCharacter <> "J" Then CheckTAN = False : Exit Function
            Case 3
                If strCharacter <> "D" And strCharacter <> "K" Then CheckTAN = False : Exit Function
            Case 4
                If strCharacter <> "E" And strCharacter <> "L" Then CheckTAN = False : Exit Function
            Case 5
                If strCharacter <> "F" And strCharacter <> "M" Then CheckTAN = False : Exit Function
            Case 6
                If strCharacter <> "G" And strCharacter <> "N" Then CheckTAN = False : Exit Function
            Case Else
        End Select

    End Function

    ''' <summary>
    ''' Strips characters with repeated String.Replace, each call working on the previous result.
    ''' Besides control characters it also removes printable symbols such as '?', '~', the
    ''' apostrophe and the backtick. Chr maps codes 128–255 through the system's ANSI code page,
    ''' while ChrW uses the Unicode code point directly. So the same number can remove different
    ''' characters in the two forms.
    ''' </summary>
    Public Function ReplaceSpecialCharacter(ByVal strSourceString As String) As String
        strSourceString = strSourceString.Replace(Chr(2), "")
        strSourceString = strSourceString.Replace(Chr(4), "")
        strSourceString = strSourceString.Replace(Chr(16), "")
        strSourceString = strSourceString.Replace(Chr(26), "")
        strSourceString = strSourceString.Replace("ß", "")
        strSourceString = strSourceString.Replace("?", "")
        strSourceString = strSourceString.Replace("Œ", "")
        strSourceString = strSourceString.Replace("~", "")
        strSourceString = strSourceString.Replace("¢", "")
        strSourceString = strSourceString.Replace("£", "")
        strSourceString = strSourceString.Replace("¤", "")
        strSourceString = strSourceString.Replace("¥", "")
        strSourceString = strSourceString.Replace("¦", "")
        strSourceString = strSourceString.Replace("§", "")
        strSourceString = strSourceString.Replace("¨", "")
        strSourceString = strSourceString.Replace("©", "")
        strSourceString = strSourceString.Replace("ª", "")
        strSourceString = strSourceString.Replace("«", "")
        strSourceString = strSourceString.Replace("¬", "")
        strSourceString = strSourceString.Replace("®", "")
        strSourceString = strSourceString.Replace("¯", "")
        strSourceString = strSourceString.Replace("°", "")
        strSourceString = strSourceString.Replace("±", "")
        strSourceString = strSourceString.Replace("²", "")
        strSourceString = strSourceString.Replace("³", "")
        strSourceString = strSourceString.Replace("µ", "")
        strSourceString = strSourceString.Replace("¶", "")
        strSourceString = strSourceString.Replace("¿", "")
        strSourceString = strSourceString.Replace("À", "")
        strSourceString = strSourceString.Replace("Þ", "")
        strSourceString = strSourceString.Replace(Chr(7), "")
        strSourceString = strSourceString.Replace(ChrW(65533), "")

        'Extra
        strSourceString = strSourceString.Replace(Chr(3), "")
        strSourceString = strSourceString.Replace(Chr(&H2), "")
        strSourceString = strSourceString.Replace(Chr(4), "")
        strSourceString = strSourceString.Replace(Chr(&H5), "")
        strSourceString = strSourceString.Replace(Chr(6), "")
        strSourceString = strSourceString.Replace(Chr(7), "")
        strSourceString = strSourceString.Replace(Chr(&HB), "")
        strSourceString = strSourceString.Replace(Chr(&HC), "")
        strSourceString = strSourceString.Replace(Chr(&HE), "")
        strSourceString = strSourceString.Replace(Chr(15), "")
        strSourceString = strSourceString.Replace(Chr(&H10), "")
        strSourceString = strSourceString.Replace(ChrW(255), "")

        strSourceString = strSourceString.Replace(Chr(&H1), "")
        strSourceString = strSourceString.Replace(ChrW(211), "")
        strSourceString = strSourceString.Replace(Chr(8), "")
        strSourceString = strSourceString.Replace("'", "")
        strSourceString = strSourceString.Replace(Chr(20), "")
        strSourceString = strSourceString.Replace(ChrW(&H91), "")
        strSourceString = strSourceString.Replace(ChrW(146), "")
        strSourceString = strSourceString.Replace("`", "")
        strSourceString = strSourceString.Replace(ChrW(150), "") 'a hyphen or dash sign
        strSourceString = strSourceString.Replace(ChrW(&H93), "") 'found in IFAT.xml
        strSourceString = strSourceString.Replace(ChrW(147), "")
        strSourceString = strSourceString.Replace(ChrW(148), "")
        strSourceString = strSourceString.Replace(ChrW(150), "")
        strSourceString = strSourceString.Replace(ChrW(151), "")

        'Similar situation with numbers less than 32 (0 thru 31)
        'ASCII characters 0 thru 31 are non-printing characters 
        'such as tab and carriage return, which do not have a visible result
        'unless interpreted by the target environment.
        'ASCII Characters 32 thru 126 [conforming to UTF-8] are reliably printable. 
        'except for the substitution ASCII characters (grave and apostrophe).
        'ASCII Characters 128 and higher are unreliably interpreted depending on the Unicode code page assigned to the HTML code page; i.e. character set.
        Dim intIndex As Integer = 0
        ' Final sweep over every Chr value from 0 to 31 and from 128 to 255. Tab, carriage return
        ' and line feed disappear along with the rest, so text split only by a line break comes
        ' out joined.
        Do
            If (intIndex >= 0 AndAlso intIndex <= 31) OrElse (intIndex >= 128 AndAlso intIndex <= 255) Then
                strSourceString = strSourceString.Replace(Chr(intIndex), "")
            End If
            intIndex = intIndex + 1
        Loop While intIndex <= 255
        ReplaceSpecialCharacter = strSourceString
    End Function


    ''' <summary>
    ''' Uses the same numbering as EncodeState but accepts more spellings, such as the "&amp;" forms
    ''' and "TAMIL NADU". DADRA AND NAGAR HAVELI and DAMAN AND DIU share "07". Upper-casing makes
    ''' the match case-insensitive, but spaces are not trimmed. Unmatched names, including an empty
    ''' string, return "99".
    ''' </summary>
    Public Function StateNameToCode(ByVal strState As String) As String
        Dim strStateCode As String = ""
        Select Case UCase(strState)
            Case "ANDAMAN AND NICOBAR ISLANDS", "ANDAMAN & NICOBAR"
                strStateCode = "01"
            Case "ANDHRA PRADESH"
                strStateCode = "02"
            Case "ARUNACHAL PRADESH"
                strStateCode = "03"
            Case "ASSAM"
                strStateCode = "04"
            Case "BIHAR"
                strStateCode = "05"
            Case "CHANDIGARH"
                strStateCode = "06"
            Case "DADRA AND NAGAR HAVELI", "DADRA AND NAGER HAVELI", "DAMAN AND DIU", "DAMAN & DIU"
                strStateCode = "07"
            Case "DELHI"
                strStateCode = "09"
            Case "GOA"
                strStateCode = "10"
            Case "GUJARAT"
                strStateCode = "11"
            Case "HARYANA"
                strStateCode = "12"
            Case "HIMACHAL PRADESH"
                strStateCode = "13"
            Case "JAMMU AND KASHMIR", "JAMMU & KASHMIR"
                strStateCode = "14"
            Case "KARNATAKA"
                strStateCode = "15"
            Case "KERALA"
                strStateCode = "16"
            Case "LAKHSWADEEP"
                strStateCode = "17"
            Case "MADHYA PRADESH"
                strStateCode = "18"
            Case "MAHARASHTRA"
                strStateCode = "19"
            Case "MANIPUR"
                strStateCode = "20"
            Case "MEGHALAYA"
                strStateCode = "21"
            Case "MIZORAM"
                strStateCode = "22"
            Case "NAGALAND"
                strStateCode = "23"
            Case "ORISSA", "ODISHA"
                strStateCode = "24"
            Case "PONDICHERRY"
                strStateCode = "25"
            Case "PUNJAB"
                strStateCode = "26"
            Case "RAJASTHAN"
                strStateCode = "27"
            Case "SIKKIM"
                strStateCode = "28"
            Case "TAMILNADU", "TAMIL NADU"
                strStateCode = "29"
            Case "TRIPURA"
                strStateCode = "30"
            Case "UTTAR PRADESH"
                strStateCode = "31"
            Case "WEST BENGAL"
                strStateCode = "32"
            Case "CHHATISHGARH", "CHHATTISGARH"
                strStateCode = "33"
            Case "UTTARANCHAL", "UTTARAKHAND"
                strStateCode = "34"
            Case "JHARKHAND"
                strStateCode = "35"
            Case "TELANGANA"
                strStateCode = "36"
            Case "LADAKH"
                strStateCode = "37"
            Case Else
                strStateCode = "99"
        End Select
        Return strStateCode
    End Function

    ''' <summary>
    ''' Reverse of DecodeDeductorType. The description must match exactly, including case, spacing
    ''' and punctuation; anything else returns "".
    ''' </summary>
    Public Function EncodeDeductorType(ByVal strDeductorType As String) As String
        Dim strDeductorCode As String = ""
        Select Case strDeductorType
            Case "Central Government"
                strDeductorCode = "A"
            Case "State Government"
                strDeductorCode = "S"
            Case "Statutory body (Central Govt.)"
                strDeductorCode = "D"
            Case "Statutory body (State Govt.)"
                strDeductorCode = "E"
            Case "Autonomous body (Central Govt.)"
                strDeductorCode = "G"
            Case "Autonomous body (State Govt.)"
                strDeductorCode = "H"
            Case "Local Authority (Central Govt.)"
                strDeductorCode = "L"
            Case "Local Authority (State Govt.)"
                strDeductorCode = "N"
            Case "Company"
                strDeductorCode = "K"
            Case "Branch / Division of Company"
                strDeductorCode = "M"
            Case "Association of Person (AOP)"
                strDeductorCode = "P"
            Case "Association of Person (Trust)"
                strDeductorCode = "T"
            Case "Artificial Juridical Person"
                strDeductorCode = "J"
            Case "Body of Individuals"
                strDeductorCode = "B"
            Case "Individual/HUF"
                strDeductorCode = "Q"
            Case "Firm"
                strDeductorCode = "F"
        End Select
        EncodeDeductorType = strDeductorCode

    End Function

    ''' <summary>
    ''' Returns a position in its own ordering, from ANDHRA PRADESH = 1 and ANDAMAN AND NICOBAR
    ''' ISLANDS = 2 up to OUTSIDE INDIA = 38. It also accepts several abbreviations and run-together
    ''' spellings. Any unmatched name returns 0, which no state uses.
    ''' </summary>
    Public Function GetStateIndex(ByVal strState As String) As Integer
        Dim intIndex As Integer = 0
        Select Case UCase(strState)
            Case "ANDAMAN AND NICOBAR ISLANDS", "ANDM & NICOBAR"
                intIndex = 2
            Case "ANDHRA PRADESH", "ANDHRAPRADESH"
                intIndex = 1
            Case "ARUNACHAL PRADESH", "ARUNACHALPRADESH", "ARUNACHAL PRAD"
                intIndex = 3
            Case "ASSAM"
                intIndex = 4
            Case "BIHAR"
                intIndex = 5
            Case "CHANDIGARH"
                intIndex = 6
            Case "CHHATTISGARH", "CHHATISHGARH", "CHHATISGARH"
                intIndex = 7
            Case "DADRA AND NAGAR HAVELI", "DADRA & NAGAR HAVELI"
                intIndex = 8
            Case "DELHI"
                intIndex = 9
            Case "DAMAN AND DIU", "DAMAN & DIU"
                intIndex = 10
            Case "GOA"
                intIndex = 11
            Case "GUJARAT"
                intIndex = 12
            Case "HARYANA"
                intIndex = 13
            Case "HIMACHAL PRADESH"
                intIndex = 14
            Case "JAMMU AND KASHMIR", "JAMMU & KASHMIR"
                intIndex = 15
            Case "JHARKHAND"
                intIndex = 16
            Case "KARNATAKA"
                intIndex = 17
            Case "KERALA"
                intIndex = 18
            Case "LADAKH"
                intIndex = 19
            Case "LAKHSWADEEP"
                intIndex = 20
            Case "MADHYA PRADESH", "MADHYAPRADESH"
                intIndex = 21
            Case "MAHARASHTRA"
                intIndex = 22
            Case "MANIPUR"
                intIndex = 23
            Case "MEGHALAYA"
                intIndex = 24
            Case "MIZORAM"
                intIndex = 25
            Case "NAGALAND"
                intIndex = 26
            Case "ORISSA", "ODISHA"
                intIndex = 27
            Case "PONDICHERRY"
                intIndex = 28
            Case "PUNJAB"
                intIndex = 29
            Case "RAJASTHAN"
                intIndex = 30
            Case "SIKKIM"
                intIndex = 31
            Case "TAMILNADU", "TAMIL NADU"
                intIndex = 32
            Case "TELANGANA"
                intIndex = 33
            Case "TRIPURA"
                intIndex = 34
            Case "UTTAR PRADESH"
                intIndex = 35
            Case "UTTARAKHAND", "UTTARANCHAL"
                intIndex = 36
            Case "WEST BENGAL", "WESTBENGAL"
                intIndex = 37
            Case "OUTSIDE INDIA"
                intIndex = 38

        End Select
        Return intIndex
    End Function

    ''' <summary>
    ''' Upper-cases a state name and maps it to the two-digit code DecodeState reads. DADRA AND
    ''' NAGAR HAVELI and DAMAN AND DIU both give "07". "OTHERS" and any unmatched name return "99".
    ''' The order of the cases does not matter, since each name appears only once.
    ''' </summary>
    Public Function EncodeState(ByVal strState As String) As String
        Dim strStateCode As String = ""
        Select Case UCase(strState)
            Case "ANDAMAN AND NICOBAR ISLANDS"
                strStateCode = "01"
            Case "ANDHRA PRADESH"
                strStateCode = "02"
            Case "ARUNACHAL PRADESH"
                strStateCode = "03"
            Case "ASSAM"
                strStateCode = "04"
            Case "BIHAR"
                strStateCode = "05"
            Case "CHANDIGARH"
                strStateCode = "06"
            Case "DADRA AND NAGAR HAVELI", "DAMAN AND DIU"
                strStateCode = "07"
            Case "DELHI"
                strStateCode = "09"
            Case "GOA"
                strStateCode = "10"
            Case "GUJARAT"
                strStateCode = "11"
            Case "HARYANA"
                strStateCode = "12"
            Case "KARNATAKA"
                strStateCode = "15"
            Case "HIMACHAL PRADESH"
                strStateCode = "13"
            Case "JAMMU AND KASHMIR"
                strStateCode = "14"
            Case "KERALA"
                strStateCode = "16"
            Case "LAKHSWADEEP"
                strStateCode = "17"
            Case "MADHYA PRADESH"
                strStateCode = "18"
            Case "MAHARASHTRA"
                strStateCode = "19"
            Case "MANIPUR"
                strStateCode = "20"
            Case "MEGHALAYA"
                strStateCode = "21"
            Case "MIZORAM"
                strStateCode = "22"
            Case "NAGALAND"
                strStateCode = "23"
            Case "ORISSA", "ODISHA"
                strStateCode = "24"
            Case "PONDICHERRY"
                strStateCode = "25"
            Case "PUNJAB"
                strStateCode = "26"
            Case "RAJASTHAN"
                strStateCode = "27"
            Case "SIKKIM"
                strStateCode = "28"
            Case "TAMILNADU", "TAMIL NADU"
                strStateCode = "29"
            Case "TRIPURA"
                strStateCode = "30"
            Case "UTTAR PRADESH"
                strStateCode = "31"
            Case "WEST BENGAL"
                strStateCode = "32"
            Case "CHHATTISGARH", "CHHATISHGARH", "CHHATISGARH"
                strStateCode = "33"
            Case "UTTARANCHAL", "UTTARAKHAND"
                strStateCode = "34"
            Case "JHARKHAND"
                strStateCode = "35"
            Case "TELANGANA"
                strStateCode = "36"
            Case "LADAKH"
                strStateCode = "37"
            Case "OTHERS"
                strStateCode = "99"
            Case Else
                strStateCode = "99"
        End Select
        EncodeState = strStateCode
    End Function

    ''' <summary>
    ''' The Integer becomes text by assignment to the String result. A single character is
    ''' zero-padded ("5" becomes "05"), 57 and 58 become "99", and other multi-digit values pass
    ''' through unchanged ("12" stays "12"). A negative single digit such as -1 already has two
    ''' characters and comes back as "-1".
    ''' </summary>
    Public Function EncodeMinistryName(ByVal ListIndex As Integer) As String
        EncodeMinistryName = ListIndex
        If Len(EncodeMinistryName) = 1 Then
            EncodeMinistryName = "0" & EncodeMinistryName
        ElseIf Len(EncodeMinistryName) > 1 Then
            EncodeMinistryName = IIf(ListIndex = 57 Or ListIndex = 58, "99", CStr(ListIndex))
        End If
    End Function
    ''' <summary>
    ''' Writes the active sheet as HTML, then renames that file to .xls, so the saved file holds
    ''' HTML content under an .xls name. The chosen name is cut at its first '.', so "Report.v2.xls"
    ''' is saved as "Report.xls". The row header is hidden on the control to keep it out of the
    ''' file, and it stays hidden afterwards. Any error shows a message box and ends the export.
    ''' </summary>
    Sub ExportSpreadsheetToExcel(ByVal strSpreadName As FpSpread)
        On Error GoTo L1
        Dim Spreadsheet As FpSpread
        Dim myWorksheet As New FarPoint.Win.Spread.SheetView
        Dim mySheet As New FarPoint.Win.Spread.SheetView
        Dim strFileName As String

        Spreadsheet = strSpreadName
        Dim strFilter As String
        Dim mySaveFileDialog As New SaveFileDialog
        strFilter = "Microsoft Excel Files (*.xls)|*.xls"
        mySaveFileDialog.Filter = strFilter
        mySaveFileDialog.FilterIndex = 1

        If mySaveFileDialog.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        strFileName = mySaveFileDialog.FileName

        If Trim(strFileName) <> "" Then
            strFileName = My.Computer.FileSystem.GetName(strFileName)
            strFileName = Split(strFileName, ".")(0)
        End If

        ' Rename raises an error when the target already exists, so an earlier export with the
        ' same name is deleted first.
        If File.Exists(My.Computer.FileSystem.GetParentPath(mySaveFileDialog.FileName) & "\" & strFileName & ".xls") Then
            File.Delete(My.Computer.FileSystem.GetParentPath(mySaveFileDialog.FileName) & "\" & strFileName & ".xls")
        End If
        Spreadsheet.ActiveSheet.RowHeader.Visible = False
        ' SaveHtml writes next to the chosen file with an .html extension, and the Rename that
        ' follows moves it to the .xls name.
        Spreadsheet.ActiveSheet.SaveHtml(My.Computer.FileSystem.GetParentPath(mySaveFileDialog.FileName) & "\" & strFileName & ".html")
        Rename(My.Computer.FileSystem.GetParentPath(mySaveFileDialog.FileName) & "\" & strFileName & ".html", My.Computer.FileSystem.GetParentPath(mySaveFileDialog.FileName) & "\" & strFileName & ".xls")

        MsgBox("Report Successfully exported on " & My.Computer.FileSystem.GetParentPath(mySaveFileDialog.FileName) & "\" & strFileName & ".xls", MsgBoxStyle.Information)
L0:
        Exit Sub
L1:
        MsgBox("GalreRen TDS - ExportToExcelToolStripMenuItem_Click : " & vbCrLf & Err.Description)
        Resume L0
    End Sub
    ''' <summary>
    ''' Computes the surcharge on an already computed tax; it returns the surcharge alone, not tax
    ''' plus surcharge. Thresholds and percentage rates are chosen by the FY text. The base rate
    ''' applies once income passes the first threshold. Then, keyed on the FY's last four characters
    ''' ("2022-2023" gives "2023"), the rate is raised to the band actually crossed and capped. An
    ''' unlisted FY leaves every threshold and rate at 0, which makes the result 0.
    ''' </summary>
    Public Function CalcIndividualSC(ByVal strFormFY As String, ByVal strCategory As String, ByVal dblTaxAfterRebate As Double, ByVal dblReturnedIncome As Double) As Double

        Dim dblTempAns1 As Double
        Dim dblTempAns2 As Double
        Dim strSurchargeRate1, strSurcahrgeRate2 As String
        Dim strSurchargeRate3 As String
        Dim strSurchargeRate4 As String
        Dim lngSurchargeLimit1 As Long
        Dim lngSurchargeLimit2 As Long
        Dim lngSurchargeLimit3 As Long
        Dim lngSurchargeLimit4 As Long
        Dim dblSurchargeTax1 As Double
        Dim dblSurchargeTax2 As Double
        Dim dblSurchargeTax3 As Double
        Dim dblSurchargeTax4 As Double

        On Error GoTo L1

        ' Rates are held as text and read with Val, so a rate that a branch never sets counts as
        ' 0. Rates 3 and 4 are set only for the FYs in the first case.
        strSurchargeRate1 = ""
        strSurcahrgeRate2 = ""

        Select Case strFormFY
            Case "2019-2020", "2020-2021", "2021-2022", "2022-2023", "2023-2024"
                lngSurchargeLimit1 = 5000000
                strSurchargeRate1 = "10"
                lngSurchargeLimit2 = 10000000
                strSurcahrgeRate2 = "15"
                lngSurchargeLimit3 = 20000000
                strSurchargeRate3 = "25"
                lngSurchargeLimit4 = 50000000
                strSurchargeRate4 = "37"
            Case "2017-2018", "2018-2019"
                lngSurchargeLimit1 = 5000000
                strSurchargeRate1 = "10"
                lngSurchargeLimit2 = 10000000
                strSurcahrgeRate2 = "15"
            Case "2016-2017"
                lngSurchargeLimit1 = 10000000
                strSurchargeRate1 = "15"
                lngSurchargeLimit2 = 100000000
                strSurcahrgeRate2 = "15"
            Case "2015-2016"
                lngSurchargeLimit1 = 10000000
                strSurchargeRate1 = "12"
                lngSurchargeLimit2 = 100000000
                strSurcahrgeRate2 = "15"
            Case "2013-2014", "2012-2013"
                ' Under ordinal string comparison only "2013-2014" passes, so the two FYs sharing
                ' this case get different thresholds.
                If strFormFY >= "2013-2014" Then
                    lngSurchargeLimit1 = 10000000
                    strSurchargeRate1 = "10"
                    lngSurchargeLimit2 = 10000000
                    strSurcahrgeRate2 = "5"
                Else
                    lngSurchargeLimit1 = 1000000
                    strSurchargeRate1 = "0"
                    lngSurchargeLimit2 = 10000000
                    strSurcahrgeRate2 = "5"
                End If
            Case "2011-2012"
                lngSurchargeLimit1 = 1000000
                strSurchargeRate1 = "0"
                lngSurchargeLimit2 = 10000000
                strSurcahrgeRate2 = "5"
            Case "2010-2011"
                lngSurchargeLimit1 = 1000000
                strSurchargeRate1 = "0"
                lngSurchargeLimit2 = 10000000
                strSurcahrgeRate2 = "7.5"
            Case "2009-2010"
                lngSurchargeLimit1 = 1000000
                strSurchargeRate1 = "0"
                lngSurchargeLimit2 = 10000000
                strSurcahrgeRate2 = "10"
            Case "2008-2009"
                lngSurchargeLimit1 = 1000000
                strSurchargeRate1 = "10"
                lngSurchargeLimit2 = 10000000
                strSurcahrgeRate2 = "10"
        End Select

        ' Income at or below the first threshold takes the Else branch and gives 0.
        If dblReturnedIncome > lngSurchargeLimit1 Then

            dblSurchargeTax1 = (dblTaxAfterRebate * (Val(strSurchargeRate1) / 100))
            'according to cbdt circular2/2020 of as on 20/1/2020
            Select Case Microsoft.VisualBasic.Right(strFormFY, 4)
                Case "2020", "2021", "2022", "2023", "2024"
                    ' The cap for each band is the surcharge, at the next lower rate, on the tax
                    ' CalculateTax gives at exactly that band's threshold, plus 70% of the income
                    ' above the threshold. The expression reaches the 70% by subtracting 30% of
                    ' the excess from the excess. Whichever is smaller, the cap or the band-rate
                    ' surcharge, is kept.
                    If dblReturnedIncome > lngSurchargeLimit4 Then

                        dblSurchargeTax1 = (dblTaxAfterRebate * (Val(strSurchargeRate4) / 100))

                        Dim tempSurTax1 As Double = CalculateTax(strFormFY, strCategory, lngSurchargeLimit4)
                        Dim tempSurTax2 As Double = tempSurTax1 * (Val(strSurchargeRate3) / 100)
                        dblTempAns1 = tempSurTax2 + (dblReturnedIncome - lngSurchargeLimit4) - ((dblReturnedIncome - lngSurchargeLimit4) * 0.3)

                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1

                    ElseIf dblReturnedIncome > lngSurchargeLimit3 Then

                        dblSurchargeTax1 = (dblTaxAfterRebate * (Val(strSurchargeRate3) / 100))

                        Dim tempSurTax1 As Double = CalculateTax(strFormFY, strCategory, lngSurchargeLimit3)
                        Dim tempSurTax2 As Double = tempSurTax1 * (Val(strSurcahrgeRate2) / 100)
                        dblTempAns1 = tempSurTax2 + (dblReturnedIncome - lngSurchargeLimit3) - ((dblReturnedIncome - lngSurchargeLimit3) * 0.3)

                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1

                    ElseIf dblReturnedIncome > lngSurchargeLimit2 Then
                        dblSurchargeTax1 = (dblTaxAfterRebate * (Val(strSurcahrgeRate2) / 100))

                        Dim tempSurTax1 As Double = CalculateTax(strFormFY, strCategory, lngSurchargeLimit2)
                        Dim tempSurTax2 As Double = tempSurTax1 * (Val(strSurchargeRate1) / 100)
                        dblTempAns1 = tempSurTax2 + (dblReturnedIncome - lngSurchargeLimit2) - ((dblReturnedIncome - lngSurchargeLimit2) * 0.3)
                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1

                    Else

                        ' Example for "2022-2023": income 5,100,000 and tax 1,342,500 give a base
                        ' surcharge of 134,250. The cap is 0.7 × 100,000 = 70,000, so 70,000 is
                        ' returned.
                        dblTempAns1 = dblReturnedIncome - lngSurchargeLimit1 - ((dblReturnedIncome - lngSurchargeLimit1) * 0.3)
                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1

                    End If
                Case "2018", "2019"
                    ' FYs ending in 2018 and 2019 have only two bands. Above the second threshold
                    ' the second rate is capped the same way as above; otherwise the first rate is
                    ' capped at 70% of the excess over the first threshold.
                    If dblReturnedIncome > lngSurchargeLimit2 Then
                        dblSurchargeTax1 = (dblTaxAfterRebate * (Val(strSurcahrgeRate2) / 100))

                        Dim tempSurTax1 As Double = CalculateTax(strFormFY, strCategory, lngSurchargeLimit2)
                        Dim tempSurTax2 As Double = tempSurTax1 * (Val(strSurchargeRate1) / 100)
                        dblTempAns1 = tempSurTax2 + (dblReturnedIncome - lngSurchargeLimit2) - ((dblReturnedIncome - lngSurchargeLimit2) * 0.3)
                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1
                    Else
                        dblTempAns1 = dblReturnedIncome - lngSurchargeLimit1 - ((dblReturnedIncome - lngSurchargeLimit1) * 0.3)
                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1

                    End If

                Case "2017"
                    ' For the FY ending in 2017 the base surcharge is kept. Only the 70% cap on
                    ' income above 10,000,000 is applied, from 10,000,010 upward.
                    If dblReturnedIncome >= 10000010 Then
                        dblTempAns1 = ((dblReturnedIncome - 10000000) * 0.7)
                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1
                    End If
                Case "2016"
                    Dim dblUpperLimit As Double
                    ' For FYs ending in 2014–2016 the cap applies only up to an upper income bound
                    ' picked by category ("S", "O", or anything else). Above that bound, or below
                    ' 10,000,010, the base surcharge stands.
                    If strCategory = "S" Then
                        dblUpperLimit = 10509640
                    ElseIf strCategory = "O" Then
                        dblUpperLimit = 10506020
                    Else
                        dblUpperLimit = 10510550
                    End If
                    If dblReturnedIncome >= 10000010 And dblReturnedIncome <= dblUpperLimit Then
                        dblTempAns1 = (dblReturnedIncome - 10000000) * 0.7
                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1
                    End If
                Case "2015"
                    Dim dblUpperLimit As Double
                    If strCategory = "S" Then
                        dblUpperLimit = 10421640
                    ElseIf strCategory = "O" Then
                        dblUpperLimit = 10417910
                    Else
                        dblUpperLimit = 10421640
                    End If
                    If dblReturnedIncome >= 10000010 And dblReturnedIncome <= dblUpperLimit Then
                        dblTempAns1 = (dblReturnedIncome - 10000000) * 0.7
                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1
                    End If
                Case "2014"
                    Dim dblUpperLimit As Double
                    If strCategory = "S" Then
                        dblUpperLimit = 10421640
                    ElseIf strCategory = "O" Then
                        dblUpperLimit = 10417910
                    Else
                        dblUpperLimit = 10422380
                    End If
                    If dblReturnedIncome >= 10000010 And dblReturnedIncome <= dblUpperLimit Then
                        dblTempAns1 = (dblReturnedIncome - 10000000) * 0.7
                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1
                    End If

                Case "2010-2011"
                    dblSurchargeTax1 = 0

                Case "2006-2007"
                    If dblReturnedIncome >= 1000010 And dblReturnedIncome <= 1037310 Then
                        dblTempAns1 = (dblReturnedIncome - 1000000) * 0.7
                        If dblTempAns1 < dblSurchargeTax1 Then dblSurchargeTax1 = dblTempAns1
                    End If
                Case Else

            End Select

        Else
            dblSurchargeTax1 = 0

        End If

        CalcIndividualSC = dblSurchargeTax1

        Exit Function
L0:
        Exit Function
L1:
        ' The handler shows a message box and the function returns 0, because the result has not
        ' been assigned yet.
        MsgBox("Error at CalcIndividualSC : " & Err.Description)
        Resume L0
    End Function


    ''' <summary>
    ''' Three-band progressive tax. Nothing is charged up to slab 1, then rate 1 up to slab 2, rate
    ''' 2 up to slab 3 and rate 3 above it. Each higher branch adds the full amounts of the bands
    ''' below. Example for "2023-2024", "W", 700,000: 200,000 × 0.2 + 250,000 × 0.05 = 52,500. An
    ''' unlisted FY exits before any tax is computed and returns 0. CalcIndividualSC calls this for
    ''' the tax at a threshold.
    ''' </summary>
    Public Function CalculateTax(ByVal strFormFY As String, ByVal strCategory As String, ByVal dblTaxableIncome As Double) As Double
        On Error Resume Next
        Dim blnSlab3 As Boolean
        Dim blnSlab2 As Boolean

        Dim lngSlabRate1 As Double
        Dim lngSlab1 As Long
        Dim dblTempAns1 As Double
        Dim lngSlabRate2 As Double
        Dim lngSlab2 As Long
        Dim lngSlabRate3 As Double
        Dim lngSlab3 As Long
        Dim strSurchargeRate1 As String
        Dim strSurchargeRate2 As String
        Dim lngSurchargeLimit1 As Long
        Dim lngSurchargeLimit2 As Long
        Select Case strFormFY
            Case "2017-2018", "2018-2019", "2019-2020", "2020-2021", "2021-2022", "2022-2023", "2023-2024"
                lngSlab3 = 1000000
                lngSlabRate3 = 0.3
                lngSlab2 = 500000
                lngSlabRate2 = 0.2
                lngSlab1 = 250000
                lngSlabRate1 = 0.05
                ' Category may move slab 1 (and slab 2). With "O", slabs 1 and 2 are both 500,000,
                ' so the lowest band contributes nothing. Unlisted categories keep the defaults
                ' set just above, which here are the same as "W".
                Select Case strCategory
                    Case "W"
                        lngSlab1 = 250000
                    Case "S"
                        lngSlab1 = 300000
                        lngSlab2 = 500000
                    Case "O"
                        lngSlab1 = 500000
                        lngSlab2 = 500000
                End Select
                lngSurchargeLimit1 = 5000000
                strSurchargeRate1 = 10
                lngSurchargeLimit2 = 10000000
                strSurchargeRate2 = 15
            Case "2014-2015", "2015-2016", "2016-2017"
                lngSlab3 = 1000000
                lngSlabRate3 = 0.3
                lngSlab2 = 500000
                lngSlabRate2 = 0.2
                lngSlab1 = 250000
                lngSlabRate1 = 0.1
                Select Case strCategory
                    Case "W"
                        lngSlab1 = 250000
                    Case "S"
                        lngSlab1 = 300000
                        lngSlab2 = 500000
                    Case "O"
                        lngSlab1 = 500000
                        lngSlab2 = 500000
                End Select
                lngSurchargeLimit1 = 10000000
                strSurchargeRate1 = 10
                lngSurchargeLimit2 = 10000000
                strSurchargeRate2 = 5

            Case "2012-2013", "2013-2014"
                lngSlab3 = 1000000
                lngSlabRate3 = 0.3
                lngSlab2 = 500000
                lngSlabRate2 = 0.2
                lngSlab1 = 200000
                lngSlabRate1 = 0.1
                Select Case strCategory
                    Case "W"
                        lngSlab1 = 200000
                    Case "S"
                        lngSlab1 = 250000
                        lngSlab2 = 500000
                    Case "O"
                        lngSlab1 = 500000
                        lngSlab2 = 500000
                End Select
                If strFormFY >= "2013-2014" Then
                    lngSurchargeLimit1 = 10000000
                    strSurchargeRate1 = 10
                    lngSurchargeLimit2 = 10000000
                    strSurchargeRate2 = 5
                Else
                    lngSurchargeLimit1 = 1000000
                    strSurchargeRate1 = 0
                    lngSurchargeLimit2 = 10000000
                    strSurchargeRate2 = 5
                End If

            Case "2011-2012"
                lngSlab3 = 800000
                lngSlabRate3 = 0.3
                lngSlab2 = 500000
                lngSlabRate2 = 0.2
                lngSlab1 = 180000
                lngSlabRate1 = 0.1
                Select Case strCategory
                    Case "W"
                        lngSlab1 = 190000
                    Case "S"
                        lngSlab1 = 240000
                        lngSlab2 = 500000
                End Select
                lngSurchargeLimit1 = 1000000
                strSurchargeRate1 = 0
                lngSurchargeLimit2 = 10000000
                strSurchargeRate2 = 5

            Case "2010-2011"
                lngSlab3 = 800000
                lngSlabRate3 = 0.3
                lngSlab2 = 500000
                lngSlabRate2 = 0.2
                lngSlab1 = 160000
                lngSlabRate1 = 0.1
                Select Case strCategory
                    Case "W"
                        lngSlab1 = 190000
                    Case "S"
                        lngSlab1 = 240000
                        lngSlab2 = 500000
                End Select
                lngSurchargeLimit1 = 1000000
                strSurchargeRate1 = 0
                lngSurchargeLimit2 = 10000000
                strSurchargeRate2 = 7.5

            Case "2009-2010"
                lngSlab3 = 500000
                lngSlabRate3 = 0.3
                lngSlab2 = 300000
                lngSlabRate2 = 0.2
                lngSlab1 = 160000
                lngSlabRate1 = 0.1
                Select Case strCategory
                    Case "W"
                        lngSlab1 = 190000
                    Case "S"
                        lngSlab1 = 240000
                        lngSlab2 = 300000
                End Select
                lngSurchargeLimit1 = 1000000
                strSurchargeRate1 = 0
                lngSurchargeLimit2 = 10000000
                strSurchargeRate2 = 10

            Case "2008-2009"
                lngSlab3 = 500000
                lngSlabRate3 = 0.3
                lngSlab2 = 300000
                lngSlabRate2 = 0.2
                lngSlab1 = 150000
                lngSlabRate1 = 0.1
                Select Case strCategory
                    Case "W"
                        lngSlab1 = 180000
                    Case "S"
                        lngSlab1 = 225000
                        lngSlab2 = 300000
                End Select
                lngSurchargeLimit1 = 1000000
                strSurchargeRate1 = 10
                lngSurchargeLimit2 = 10000000
                strSurchargeRate2 = 10

            Case Else
                Exit Function
        End Select

        Dim lngIncome As Double
        lngIncome = dblTaxableIncome
        ' The tests run from the top band down, so exactly one formula applies. Income at or below
        ' slab 1 leaves the result at 0.
        If lngIncome > lngSlab3 Then

            dblTempAns1 = ((lngIncome - lngSlab3) * lngSlabRate3) + ((lngSlab3 - lngSlab2) * lngSlabRate2) + ((lngSlab2 - lngSlab1) * lngSlabRate1)
        ElseIf lngIncome > lngSlab2 Then

            dblTempAns1 = (lngIncome - lngSlab2) * lngSlabRate2 + (lngSlab2 - lngSlab1) * lngSlabRate1

        ElseIf lngIncome > lngSlab1 Then

            dblTempAns1 = (lngIncome - lngSlab1) * lngSlabRate1

        End If
        CalculateTax = dblTempAns1
    End Function

    ''' <summary>
    ''' Six bands of 250,000 from 250,000 to 1,500,000, with the rate rising by 5% per band up to
    ''' 30% above 1,500,000. Only FYs 2020-2021 through 2023-2024 are handled; any other FY returns
    ''' 0, and strCategory never changes the result. Example 1,600,000: 100,000 × 0.3 + 250,000 ×
    ''' (0.25 + 0.2 + 0.15 + 0.1 + 0.05) = 30,000 + 187,500 = 217,500.
    ''' </summary>
    Public Function CalculateTaxNewTaxRegime(ByVal strFormFY As String, ByVal strCategory As String, ByVal dblTaxableIncome As Double) As Double
        On Error Resume Next
        Dim blnSlab3 As Boolean
        Dim blnSlab2 As Boolean

        Dim lngSlabRate1 As Double
        Dim lngSlab1 As Long
        Dim dblTempAns1 As Double
        Dim lngSlabRate2 As Double
        Dim lngSlab2 As Long
        Dim lngSlabRate3 As Double
        Dim lngSlab3 As Long
        Dim strSurchargeRate1 As String
        Dim strSurchargeRate2 As String
        Dim lngSurchargeLimit1 As Long
        Dim lngSurchargeLimit2 As Long

        Select Case strFormFY
            Case "2020-2021", "2021-2022", "2022-2023", "2023-2024"

                lngSurchargeLimit1 = 5000000
                strSurchargeRate1 = 10
                lngSurchargeLimit2 = 10000000
                strSurchargeRate2 = 15
                Dim dblIncome As Double = dblTaxableIncome
                lngSlab1 = 250000
                lngSlabRate1 = 0.05
                lngSlab2 = 500000
                lngSlabRate2 = 0.1
                lngSlab3 = 750000
                lngSlabRate3 = 0.15
                Dim lngSlab4 As Double = 1000000
                ' The rates for bands 4–6 are stored as String and converted back to Double when
                ' the arithmetic below uses them.
                Dim lngSlabRate4 As String = 0.2
                Dim lngSlab5 As Double = 1250000
                Dim lngSlabRate5 As String = 0.25
                Dim lngSlab6 As Double = 1500000
                Dim lngSlabRate6 As String = 0.3
                If dblIncome > lngSlab6 Then
                    dblTempAns1 = (dblIncome - lngSlab6) * lngSlabRate6 + (lngSlab6 - lngSlab5) * lngSlabRate5 + (lngSlab5 - lngSlab4) * lngSlabRate4 + (lngSlab4 - lngSlab3) * lngSlabRate3 + (lngSlab3 - lngSlab2) * lngSlabRate2 + (lngSlab2 - lngSlab1) * lngSlabRate1
                ElseIf dblIncome > lngSlab5 Then
                    dblTempAns1 = (dblIncome - lngSlab5) * lngSlabRate5 + (lngSlab5 - lngSlab4) * lngSlabRate4 + (lngSlab4 - lngSlab3) * lngSlabRate3 + (lngSlab3 - lngSlab2) * lngSlabRate2 + (lngSlab2 - lngSlab1) * lngSlabRate1
                ElseIf dblIncome > lngSlab4 Then
                    dblTempAns1 = (dblIncome - lngSlab4) * lngSlabRate4 + (lngSlab4 - lngSlab3) * lngSlabRate3 + (lngSlab3 - lngSlab2) * lngSlabRate2 + (lngSlab2 - lngSlab1) * lngSlabRate1
                ElseIf dblIncome > lngSlab3 Then
                    dblTempAns1 = (dblIncome - lngSlab3) * lngSlabRate3 + (lngSlab3 - lngSlab2) * lngSlabRate2 + (lngSlab2 - lngSlab1) * lngSlabRate1
                ElseIf dblIncome > lngSlab2 Then
                    dblTempAns1 = (dblIncome - lngSlab2) * lngSlabRate2 + (lngSlab2 - lngSlab1) * lngSlabRate1
                ElseIf dblIncome > lngSlab1 Then
                    dblTempAns1 = (dblIncome - lngSlab1) * lngSlabRate1
                End If
            Case Else
                Exit Function
        End Select



        CalculateTaxNewTaxRegime = dblTempAns1
    End Function

    ''' <summary>
    ''' Rounds to a multiple of 10. The remainder after the lower multiple goes into an Integer,
    ''' which first rounds any fraction: 1234.6 gives remainder 4.6, stored as 5, so the result is
    ''' 1240. 1234.4 gives 4, so the result is 1230. Banker's rounding turns 4.5 into 4, so 1234.5
    ''' gives 1230. Int floors toward minus infinity, so -13 gives remainder 7 and becomes -10.
    ''' </summary>
    Public Function RoundNumberToNearest10(ByVal dblNumber As Double) As Double
        Dim dblReminder As Integer
        dblReminder = dblNumber - (Int(dblNumber / 10) * 10)
        If dblReminder >= 5 And dblReminder <> 0 Then
            RoundNumberToNearest10 = (Int(dblNumber / 10) + 1) * 10
        Else
            RoundNumberToNearest10 = Int(dblNumber / 10) * 10
        End If
    End Function
    ''' <summary>
    ''' Looks the name up in SQL Server's sys.Tables through a parameter, so quotes in the name need
    ''' no escaping, and Nothing is sent as "". Returns True when a row comes back; otherwise the
    ''' unassigned result is False. cnChallan must already be open. Any error shows a message box
    ''' and returns False.
    ''' </summary>
    Public Function CheckTableExist(ByVal strTableName As String) As Boolean
        On Error GoTo L1
        Dim strsql As String = "Select * from sys.Tables where name = ?"
        Dim cmdTableName As New OleDbCommand(strsql, cnChallan)
        cmdTableName.Parameters.AddWithValue("@name", If(strTableName, ""))
        Dim rsExist As OleDbDataReader = cmdTableName.ExecuteReader
        If rsExist.HasRows = True Then
            cmdTableName = Nothing
            CheckTableExist = True
            rsExist.Close()
            Exit Function
        Else
            rsExist.Close()
            cmdTableName = Nothing
        End If
L0:
        Exit Function
L1:
        MsgBox("Error at Module GalreRen_TDS : CheckTableExist " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume L0
    End Function
    ''' <summary>
    ''' Adds 127 to the Asc code of each character and rebuilds the text with Chr. DecryptString
    ''' below subtracts 127 from each code to reverse it: "A" (65) becomes code 192 and then 65
    ''' again. An empty input gives "".
    ''' </summary>
    Function EncryptString(ByVal strIn As String) As String
        'Encrypt Password String

        Dim iCnt As Integer
        Dim strOut As String

        strOut = ""
        For iCnt = 1 To Len(strIn)
            strOut = strOut + Chr(Asc(Mid(strIn, iCnt, 1)) + 127)
        Next

        EncryptString = strOut

    End Function

    Function DecryptString(ByVal strIn As String) As String
        'Declare variables
        Dim iCnt As Integer
        Dim strOut As String

        'Decrypt password string
        strOut = ""
        For iCnt = 1 To Len(strIn)
            strOut = strOut & Chr(Asc(Mid(strIn, iCnt, 1)) - 127)
        Next

        DecryptString = strOut

    End Function
    ''' <summary>
    ''' Uses today's month. For the current calendar year Y, April to December gives "Y-(Y+1)" and
    ''' January to March gives "(Y-1)-Y", the same "yyyy-yyyy" form as strFYList.
    ''' </summary>
    Public Function GetFYFromdate() As String
        If Month(Date.Today) >= 4 And Month(Date.Today) <= 12 Then
            GetFYFromdate = Year(Date.Today).ToString() + "-" + (Year(Date.Today) + 1).ToString()
        Else
            GetFYFromdate = (Year(Date.Today) - 1).ToString() + "-" + (Year(Date.Today)).ToString()
        End If
    End Function
    ''' <summary>
    ''' The Integer argument is compared with string cases, which Visual Basic converts. So 1, 21
    ''' and 31 give "st", 2 and 22 "nd", 3 and 23 "rd", and every other value, 11–13 included, "th".
    ''' Returns an Object.
    ''' </summary>
    Public Function SuffixOfDay(ByVal Day As Integer)

        Select Case Day
            Case "1", "21", "31"
                Return "st"
            Case "2", "22"
                Return "nd"
            Case "3", "23"
                Return "rd"
            Case Else
                Return "th"
        End Select

    End Function
    ''' <summary>
    ''' Sets both ByRef flags from a birth date and a reference date. The first flag is set when the
    ''' person was born on or before the day 61 years before the reference date, the second at 81
    ''' years. A DOB that is not a date, or a reference date that fails to parse, leaves both flags
    ''' as the caller passed them. Formatting each date as "dd/MM/yyyy" and parsing it back drops
    ''' any time part.
    ''' </summary>
    Public Sub CheckSeniorCitizen(ByVal strAYBegionDate As String, ByVal strDOB As String, ByRef blnSenior As Boolean, ByRef blnSuperSenior As Boolean)
        On Error GoTo L1
        If Not IsDate(strDOB) Then Exit Sub

        Dim b_Date, D_Date As Date
        D_Date = CDate(CDate(strAYBegionDate).ToString("dd/MM/yyyy"))
        b_Date = CDate(CDate(strDOB).ToString("dd/MM/yyyy"))
        If b_Date <= D_Date.AddYears(-61) Then
            blnSenior = True
        Else
            blnSenior = False
        End If

        If b_Date <= D_Date.AddYears(-81) Then
            blnSuperSenior = True
        Else
            blnSuperSenior = False
        End If
L0:
        Exit Sub
L1:
        MsgBox("Error : GalreRen TDS -" & Err.Description)
        Resume L0
    End Sub
    ''' <summary>
    ''' Creates TDS_ChallanBankMaster when sys.Tables has no row for it; later calls find the table
    ''' and return without changes. DataGateway.CheckDatabaseConnection runs before cnChallan is
    ''' used. The reader is closed before the CREATE command runs, since the connection cannot run a
    ''' second command while a reader is open on it. Errors show a message box and stop the routine.
    ''' </summary>
    Public Sub CheckChallanBankMasterTable()
        On Error GoTo L1

        Dim strTableName As String = "TDS_ChallanBankMaster"
        DataGateway.CheckDatabaseConnection()
        Dim strsql As String = "Select * from sys.Tables where name ='" & strTableName & "'"
        Dim cmdTableName As New OleDbCommand(strsql, cnChallan)
        Dim rsExist As OleDbDataReader = cmdTableName.ExecuteReader
        If rsExist.HasRows = True Then
            rsExist.Close()
            cmdTableName = Nothing
            Exit Sub
        End If
        rsExist.Close()
        cmdTableName = Nothing
        ' SQL Server DDL: a bigint IDENTITY(1,1) ID as the clustered primary key with default
        ' index options on the PRIMARY filegroup, plus nullable text columns for the branch name
        ' and bank codes.
        strsql = "CREATE TABLE [dbo].[" & strTableName & "](" &
                  "[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                  "[BankBranchName] [nvarchar](max) NULL," &
                  "[BSRCODE] [nvarchar](10) NULL," &
                  "[MICRCode] [nvarchar](10) NULL," &
                  "[IFSCCode] [nvarchar](15) NULL," &
                  "CONSTRAINT [PK_TDS_ChallanBankMaster] PRIMARY KEY CLUSTERED " &
                  "([ID] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, " &
                  "ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]"
        cmdTableName = New OleDb.OleDbCommand(strsql, cnChallan)
        cmdTableName.ExecuteNonQuery()
        cmdTableName = Nothing
L0:
        Exit Sub
L1:
        MsgBox("Error at GalreRen TDS: CheckChallanBankMasterTable " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume L0

    End Sub
    ''' <summary>
    ''' Uses the same check-then-create pattern for TDS_ShortDeductionRegister. Dates and codes are
    ''' stored as nvarchar text, amounts and rates as float, and AssesseeNo is a nullable bigint
    ''' with no foreign key declared here.
    ''' </summary>
    Public Sub CheckShortDeductionTable()
        On Error GoTo L1

        Dim strTableName As String = "TDS_ShortDeductionRegister"
        DataGateway.CheckDatabaseConnection()
        Dim strsql As String = "Select * from sys.Tables where name ='" & strTableName & "'"
        Dim cmdTableName As New OleDbCommand(strsql, cnChallan)
        Dim rsExist As OleDbDataReader = cmdTableName.ExecuteReader
        If rsExist.HasRows = True Then
            rsExist.Close()
            cmdTableName = Nothing
            Exit Sub
        End If
        rsExist.Close()
        cmdTableName = Nothing
        strsql = "CREATE TABLE [dbo].[" & strTableName & "](" &
                  "[ID] [bigint] IDENTITY(1,1) NOT NULL," &
                  "[AssesseeNo] [bigint] NULL," &
                  "[FY] [nvarchar](10) NULL," &
                  "[FormType] [nvarchar](20) NULL," &
                  "[DeclarationCertificate] [nvarchar](50) NULL," &
                  "[LowerOrNoDeduction] [nvarchar](20) NULL," &
                  "[DateOfDeclaration] [nvarchar](20) NULL," &
                  "[ReferenceNo] [nvarchar](50) NULL," &
                  "[CertNo] [nvarchar](50) NULL," &
                  "[DeducteeName] [nvarchar](150) NULL," &
                  "[PAN] [nvarchar](20) NULL," &
                  "[Section] [nvarchar](max) NULL," &
                  "[ForAmount] [float] NULL," &
                  "[LowerRate] [float] NULL," &
                  "[ValidFrom] [nvarchar](20) NULL," &
                  "[ValidTo] [nvarchar](20) NULL," &
                  "[Reason] [nvarchar](max) NULL," &
                  "[Remark] [nvarchar](max) NULL," &
                  "CONSTRAINT [PK_TDS_ShortDeductionRegister] PRIMARY KEY CLUSTERED " &
                  "( [ID] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, " &
                  "ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]"

        cmdTableName = New OleDb.OleDbCommand(strsql, cnChallan)
        cmdTableName.ExecuteNonQuery()
        cmdTableName = Nothing
L0:
        Exit Sub
L1:
        MsgBox("Error at GalreRenTDS : CheckShortDeductionTable " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume L0

    End Sub
    ''' <summary>
    ''' Reads PANList.txt from Temp\&lt;computer name&gt;-1 under the startup path, a folder that
    ''' must exist. It opens ValidPAN.txt, InValidPANNAME.txt and InValidPAN.txt there for output,
    ''' which empties any existing copies. Each PAN is the first 10 characters of its line, or the
    ''' whole line if shorter. A PAN already listed is not written again. Returns True only when the
    ''' loop finishes and the files close.
    ''' </summary>
    Public Function ProcessPANNew(Optional ByVal blnForm As Boolean = False) As Boolean
        On Error GoTo L1
        strMarkInvalidPANList = ""
        ProcessPANNew = False
        ' File numbers 5, 6 and 7 are fixed, so no other code may hold those numbers open while
        ' this runs.
        FileOpen(5, Application.StartupPath & "\Temp\" & SystemInformation.ComputerName.ToString & "-1\ValidPAN.txt", OpenMode.Output)
        FileOpen(6, Application.StartupPath & "\Temp\" & SystemInformation.ComputerName.ToString & "-1\InValidPAN.txt", OpenMode.Output)
        FileOpen(7, Application.StartupPath & "\Temp\" & SystemInformation.ComputerName.ToString & "-1\InValidPANNAME.txt", OpenMode.Output)
        Dim srpan As New StreamReader((Application.StartupPath & "\Temp\" & SystemInformation.ComputerName.ToString & "-1\PANList.txt"))

        Dim strPAN As String
        Dim strValidPANList = ""
        Dim strInvalidPANList = ""
        Dim blnISPANValid As Boolean
        Do While srpan.EndOfStream <> True
            ' Lets the window process its messages between lines, so other event handlers can run
            ' in the middle of the loop.
            System.Windows.Forms.Application.DoEvents()
            'Get PAN
            Dim strLine As String = srpan.ReadLine
            If strLine.Length >= 10 Then
                strPAN = strLine.Substring(0, 10)
            Else
                strPAN = strLine
            End If
            blnISPANValid = False
            ' The duplicate tests are substring searches over the joined lists, so a value shorter
            ' than 10 characters counts as already seen if it appears inside any earlier PAN.
            If strValidPANList.Contains(strPAN) Then
                blnISPANValid = False
            Else
                If strInvalidPANList.Contains(strPAN) Then
                    blnISPANValid = False
                Else
                    If blnForm Then
                        blnISPANValid = False
                    Else
                    End If
                End If
            End If

            If blnISPANValid Then
                If strValidPANList.Contains(strPAN) = False Then
                    PrintLine(5, strLine)
                End If
            Else

                If strInvalidPANList.Contains(strPAN) = False Then
                    PrintLine(7, strLine)
                    ' The first entry is stored without a separator. Later entries are joined with
                    ' '^' in the local list, and as ,'PAN' in strMarkInvalidPANList.
                    If strInvalidPANList = "" Then
                        strInvalidPANList = strPAN
                    Else
                        strInvalidPANList = strInvalidPANList & "^" & strPAN
                    End If
                    If strMarkInvalidPANList = "" Then
                        strMarkInvalidPANList = "'" & strPAN & "'"
                    Else
                        strMarkInvalidPANList = strMarkInvalidPANList & ",'" & strPAN & "'"
                    End If
                End If
            End If
        Loop
        ' Written once, after the loop: the caret-joined list goes as a single line to
        ' InValidPAN.txt.
        PrintLine(6, strInvalidPANList)
        FileClose(5)
        FileClose(6)
        FileClose(7)
        ProcessPANNew = True
L0:
        ' Cleanup runs after both success and error. Resume Next means a reader that was never
        ' created, or files already closed, do not stop the rest of the cleanup.
        On Error Resume Next
        srpan.Close()
        FileClose(5)
        FileClose(6)
        FileClose(7)
        Exit Function
L1:
        MsgBox("GalreRenTDS - ProcessPANNew " & vbCrLf & Err.Description)
        ProcessPANNew = False
        Resume L0
    End Function
    ''' <summary>
    ''' Uses the same check-then-create pattern for TDS_UserLevel. The tab characters joined into
    ''' the SQL are only whitespace to the server.
    ''' </summary>
    Public Sub checkUserLevelTable()
        On Error GoTo L1
        Dim strTableName As String

        strTableName = "TDS_UserLevel"
        DataGateway.CheckDatabaseConnection()

        Dim strsql As String = "Select * from sys.Tables where name ='" & strTableName & "'"
        Dim cmdTableName As New OleDbCommand(strsql, cnChallan)
        Dim rsExist As OleDbDataReader = cmdTableName.ExecuteReader
        If rsExist.HasRows = True Then
            rsExist.Close()
            cmdTableName = Nothing
            Exit Sub
        End If
        rsExist.Close()
        cmdTableName = Nothing
        strsql = "CREATE TABLE [dbo].[TDS_UserLevel](" &
                  "[ID] [bigint] IDENTITY(1,1) NOT NULL," & vbTab &
                  "[LevelName] [nvarchar](50) NULL," &
                  "[ModuleName] [nvarchar](max) NULL," & vbTab &
                  "[UserPermission] [nvarchar](50) NULL," &
              " CONSTRAINT [PK_TDS_UserLevel] PRIMARY KEY CLUSTERED (" & vbTab &
                  "[ID] ASC)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, " &
                  "ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY]) ON [PRIMARY]"
        cmdTableName = New OleDb.OleDbCommand(strsql, cnChallan)
        cmdTableName.ExecuteNonQuery()
        cmdTableName = Nothing
L0:

        Exit Sub
L1:
        MsgBox("Error at frmUserManagement : checkUserLevelTable " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume L0

    End Sub
    ''' <summary>
    ''' Every member has an explicit value from 0 to 12, so numbers stored or compared elsewhere
    ''' stay stable if members are reordered.
    ''' </summary>
    Public Enum Status
        INDIVIDUAL = 0
        HUF = 1
        Firm = 2
        PROFESSIONAL_FIRM = 3
        UNREGISTERED_FIRM = 4
        AOP = 5
        AOP_TRUST = 6
        BOI = 7
        AJP = 8
        COOPERATIVE_SOCIETY = 9
        PUBLIC_COMPANY = 10
        PRIVATE_COMPANY = 11
        LOCAL_AUTHORITY = 12
    End Enum

    Public Enum License_Type
        DEMO_ACTIVE = 1
        DEMO_EXPIRED = 2
        LIC_VERSION = 3
    End Enum

    Public Enum License_Product
        Challan = 1
    End Enum

    ''' <summary>
    ''' The same literal text appears as the print job name and the default footer in
    ''' PrintSpreadSheet, written there directly rather than read from this field.
    ''' </summary>
    Public ApiProductName As String = "GalreRen Challan"
    ''' <summary>
    ''' Yes/No question box titled with Application.ProductName. Any result other than Yes is
    ''' returned as No.
    ''' </summary>
    Public Function ShowDialogMSG(ByVal strMessage As String) As DialogResult
        If MessageBox.Show(strMessage, Application.ProductName, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Return DialogResult.Yes
        Else
            Return DialogResult.No
        End If
    End Function

    ''' <summary>
    ''' OK-only information box titled with Application.ProductName; ShowErrorMessage below differs
    ''' only in its error icon.
    ''' </summary>
    Public Sub ShowMessage(ByVal strMessage As String)
        MessageBox.Show(strMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    Public Sub ShowErrorMessage(ByVal strMessage As String)
        MessageBox.Show(strMessage, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    ''' <summary>
    ''' Sets the control's background to the fixed RGB colour (235, 228, 255).
    ''' </summary>
    Public Sub TextBackColor(ByRef Text As Control)
        Dim vbRCYellow As Color = Color.FromArgb(235, 228, 255)
        Text.BackColor = vbRCYellow
    End Sub
    ''' <summary>
    ''' Reads a value under HKEY_CURRENT_USER. CreateSubKey opens the key, or creates it when it is
    ''' missing, so a read can leave an empty key behind. A missing value gives "" through
    ''' GetValue's default. Only NullReferenceException is caught; other exceptions reach the caller
    ''' after Finally closes the key.
    ''' </summary>
    Public Function GetKeyValue(ByVal KeyName As String, ByVal SubKeyEntry As String) As String
        Dim KeyValue As String
        Dim registry_key As RegistryKey
        Try
            registry_key = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KeyName)
            KeyValue = registry_key.GetValue(SubKeyEntry, "").ToString
        Catch ex As NullReferenceException
            KeyValue = ""
        Finally
            registry_key.Close()
        End Try
        GetKeyValue = KeyValue
    End Function


End Module
