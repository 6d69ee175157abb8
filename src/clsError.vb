''' <summary>
''' Central error handling for the program. ReportErrors reads the global Err object and picks a
''' message by error number and description. When the failure means the database cannot be reached,
''' it also clears the shared blnConnect flag. LogError appends the same Err number and description,
''' with a timestamp and the caller's procedure name, to a text log beside the executable. Both read
''' Err rather than taking an exception, so they must be called while Err still holds the error
''' being handled.
''' </summary>
Public Class ClsError
    ''' <summary>
    ''' Starts True and is set to False only by three of the database branches of ReportErrors.
    ''' Nothing here sets it back, so once cleared it stays cleared unless other code resets it.
    ''' </summary>
    Public Shared blnConnect As Boolean = True
    Public Shared Sub ReportErrors()
        Dim strErrorString As String
        ' Branches are tested in order and the first match wins; this one keys on the number
        ' alone, while the later ones test the description text.
        If Err.Number = -2147217887 Then
            strErrorString = "You have enter maximum Data provided in Data Base size"
            ShowErrorMessage(strErrorString)
        ElseIf Err.Description.StartsWith("Cannot open database") Then
            ShowErrorMessage("DataBase file 'GalreRenTDS' not connected with Sql Server or not found in DataBase folder.")
            blnConnect = False
        ElseIf (Err.Number = 5 And Err.Description.StartsWith("Invalid object name")) Then
            ShowErrorMessage("Table Name not Find in Database. " & Err.Description)
            blnConnect = False
        ElseIf (Err.Number = 5 And Err.Description.StartsWith("The Microsoft Jet database engine cannot open the file")) Then
            ShowErrorMessage("Database Computer not found or not accessible. " & Err.Description)
            blnConnect = False
        Else
            ' Fallback for every unrecognised error: shows the number and description joined by a
            ' space and leaves blnConnect unchanged.
            Dim strError As String
            strError = Err.Number & " " & Err.Description
            Dim intMsBox As Short
            intMsBox = MsgBox(strError, MsgBoxStyle.Exclamation, "GalreRen TDS - Error")
        End If
    End Sub
    ''' <summary>
    ''' Appends one record per call, and Append mode creates the file if it is missing. It takes
    ''' file number 1 and closes it before returning, so that number must not be open elsewhere
    ''' during the call.
    ''' </summary>
    Public Shared Function LogError(ByRef strProcName As String)

        Dim strLogFile As String
        strLogFile = (Application.StartupPath & "\TPChallan ErrorLog.txt")
        FileOpen(1, strLogFile, OpenMode.Append)

        Dim strerror As String
        strerror = Err.Number & ": " & Err.Description
        ' WriteLine writes comma-separated fields, quoting strings, so each error becomes one
        ' line: timestamp, procedure name, then 'number: description'.
        WriteLine(1, Now, strProcName, strerror)
        FileClose(1)

    End Function
    ''' <summary>
    ''' Each entry is a name, a hyphen and a number; some names contain hyphens (GUINEA-BISSAU-245),
    ''' so the number follows the last hyphen. Numbers repeat across entries (225, 855, 239), so a
    ''' number alone does not pick out one entry.
    ''' </summary>
    Public Shared arrCountryList() As String = {"AFGHANISTAN-93", "ALBANIA-355", "ALGERIA-213", " AndORRA-376", "ANGOLA-244", "ANTIGUA AND BARBUDA-1268", "ARGENTINA-54", "ARMENIA-374", "AUSTRALIA-61", "AUSTRIA-43",
     "AZERBAIJAN REPUBLIC-994", "BAHAMAS-1242", "BAHRAIN-973", "BANGLADESH-880", "BARBADOS-1246", "BELARUS-375", "BELGIUM-32", "BELIZE-501", "BENIN-229", "BHUTAN-975",
      "BOLIVIA-591", "BOSNIA AND HERZEGOVINA-387", "BOTSWANA-267", "BRAZIL-55", "BRUNEI DARUSSALAM-673", "BULGARIA-359", "BURKINA FASO-226", "BURUNDI-257", "CAMBODIA-855", "CAMEROON-237",
       "CANADA-1", "CAPE VERDE-238", "CENTRAL AFRICAN REPUBLIC-236", "CHAD-235", "CHILE-56", "CHINA-86", "COLOMBIA-57", "COMOROS-270", "CONGO, REPUBLIC OF THE...-242", "COSTA RICA-506", "COTE D'IVOIRE (IVORY COAST)-225", "CROATIA-385",
        "CUBA-53", "CYPRUS-357", "CZECH REPUBLIC-420", "DEMOCRATIC PEOPLE'S REPUBLIC OF KOREA (NORTH KOREA)-850", "DEMOCRATIC REPUBLIC OF THE CONGO-242", "DENMARK-45", "DJIBOUTI-253", "DOMINICCAN REPUBLIC-1809", "DOMINICA-1767", "EAST TIMOR-670",
         "ECUADOR-593", "EGYPT-20", "EL SALVADOR-503", "EQUATORIAL GUINEA-240", "ERITREA-291", "ETHIOPIA-251", "FIJI ISLANDS-679", "FINLAND-358", "FRANCE-33", "GABONESE REPUBLIC-241",
          "GAMBIA-220", "GEORGIA-995", "GERMANY-49", "GHANA-233", "GREECE-30", "GRENADA-1473", "GUATEMALA-502", "GUINEA-BISSAU-245", "GUINEA REPUBLIC-224", "GUYANA REPUBLIC-592",
           "HAITI REPUBLIC-509", "HONDURAS-504", "HUNGARY-36", "ICELAND-354", "INDIA-91", "INDONESIA-62", "IRAN-98", "IRAQ-964", "IRELAND-353", "ISRAEL-972",
            "ITALY-5", "IVORY COAST (COTE D' IVORIE)-225", "JAMAICA-1876", "JAPAN-81", "JORDAN-962", "KAMPUCHEA (CAMBODIA)-855", "KAZAKHSTAN-7", "KENYA-254",
             "KIRGHISTAN-996", "KIRIBATI-686", "KUWAIT-965", "LAOS-856", "LATVIA-371", "LEBANON-961", "LESOTHO-266", "LIBERIA-231", "LIBYA-218", "LIECHTENSTEIN-423",
              "LITHUANIA-370", "LUXUMBURG-352", "MACEDONIA-389", "MADAGASCAR-261", "MALAWI-265", "MALAYSIA-60", "MALDIVES-960", "MALI-223", "MALTA-356", "MONGOLIA-976",
               "MARSHALL ISLANDS-692", "MAURITANIA-222", "MAURITIUS-230", "MEXICO-52", "MICRONESIA, FEDERATED STATES OF...-691", "MOLDOVA-373", "MONACO-377", "MONTENEGRO-382", "MOROCCO-212", "MOZAMBIQUE-258", "MYANMAR-95", "NAMIBIA-264", "NAURU-674", "NEPAL-977", "NETHERLANDS-31", "NEW ZEALAND-64", "NICARAGUA-505", "NIGER-227", "NIGERIA-234", "NORTH KOREA-850",
                "NORWAY-47", "OMAN-968", "PAKISTAN-92", "PALAU-680", "PANAMA-507", "PAPUA NEW GUINEA-675", "PARAGUAY-595", "PERU-51", "PHILIPPINES-63", "POLAND-48",
                  "PORTUGAL-14", "QATAR-974", "REPUBLIC OF KOREA (SOUTH KOREA)-82", "ROMANIA-40", "RUSSIAN FEDERATION-8", "RWANDESE REPUBLIC-250", "SAINT KITTS AND NEVIS-1869", "SAINT LUCIA-1758", "SAINT TOME & PRINCEP-239", "SAINT VINCENT AND THE GRENADINES-1784",
                   "SAMOA WESTERN-685", "SAN MARINO-378", "SAO TOME AND PRINCIPE-239", "SAUDI ARABIA-966", "SENEGAL-221", "SEYCHELLES-248", "SIERRALEONE-232", "SINGAPORE-65",
                    "SLOVAK REPUBLIC-421", "SLOVENIA-386", "SOLOMON ISLANDS-677", "SOMALIA DEMOCRATIC REPUBLIC-252", "SOUTH AFRICA-28", "SOUTH SUDAN-211", "SPAIN-35", "SRILANKA-94",
                     "SUDAN-249", "SURINAM-597", "SWAZILAND-268", "SWEDEN-46", "SWITZERLAND-41", "SYRIAN ARAB REPUBLIC-963", "TAZAKISTAN-992", "THAILAND-66", "TIMOR-LESTE-670",
                      "TOGOLESE REPUBLIC-228", "TONGA-676", "TRINIDAD AND TOBAGO-1868", "TUNISIA-216", "TURKEY-90", "TURKMENISTAN-993", "TUVALU-688", "UGANDA-256", "UKRAINE-380",
                       "UNITED ARAB EMIRATES-971", "UNITED KINGDOM-44", "UNITED REPUBLIC OF TANZANIA-255", "UNITED STATES OF AMERICA-2", "URUGUAY-598", "UZBEKISTAN-998",
                        "VANUATU-678", "VENEZUELA, BOLIVARIAN REPUBLIC OF...-58", "VIETNAM-84", "YEMEN-967", "YUGOSLAVIA-381", "ZAIRE-243", "ZAMBIA-260", "ZIMBABWE-263",
                        "OTHERS-9999"}
End Class
