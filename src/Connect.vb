' Shared helpers around one OLE DB connection, cnChallan, which they open, query, bind to combo
' boxes and grid columns, and use to write edited tables back. MakeConnection must run first,
' because it stores the connection string in strRegConnectionString and creates the connection the
' other methods use. A lost connection is brought back in three ways. Combofill, GetReader and the
' RunSql pair call DataGateway.CheckDatabaseConnection. GetTable and Getsqlvalue reopen the same
' object. UpdateDataSet and OpenConnection replace it with a new one built from the stored string.
' Most of the database methods catch errors with On Error, show a message box and return instead
' of raising to the caller.
Imports System.Threading
Imports System.Web
Imports System.Globalization
Imports System.Runtime.InteropServices.Marshal
Imports Microsoft.Win32


Public Class Connect

    Public sprSpreadSheet As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' Holds four-letter bank codes mapped to bank names, filled by GetBankName. Keys match
    ''' exactly, spaces and case included, so "DICG " is a separate key from "DICG".
    ''' </summary>
    Public Shared dicBankIFS As New Dictionary(Of String, String)



    ''' <summary>
    ''' Fills a data set table named Ttbl from sql and binds the combo box to that table's default
    ''' view, showing column Tvalue and exposing column TMember as SelectedValue. The combo keeps
    ''' the rows through its DataSource, so they stay after the connection closes. Both the normal
    ''' path and the error path pass through L0, which closes the shared connection.
    ''' </summary>
    Public Shared Sub Combofill(ByVal sql As String, ByVal cb As ComboBox, ByVal Ttbl As String, ByVal Tvalue As String, ByVal TMember As String)
        On Error GoTo L1

        ' An open connection is used as it is; only a closed or broken one is handed to
        ' DataGateway.CheckDatabaseConnection.
        If cnChallan.State = ConnectionState.Closed Or cnChallan.State = ConnectionState.Broken Then
            DataGateway.CheckDatabaseConnection()
        End If
        Dim da As New OleDb.OleDbDataAdapter(sql, cnChallan)
        Dim ds As New DataSet()
        da.Fill(ds, Ttbl)
        cb.DataSource = ds.Tables(Ttbl).DefaultView
        cb.DisplayMember = Tvalue
        cb.ValueMember = TMember
L0:
        cnChallan.Close()
        Exit Sub
L1:
        MsgBox("Error at Connect Function " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume L0
    End Sub
    ''' <summary>
    ''' Turns the first column of the query result into the drop-down list of grid column col, one
    ''' string item per row, in row order. The column's cell type is replaced as a whole. GetTable
    ''' leaves the connection open, and L0 closes it on both paths.
    ''' </summary>
    Public Shared Sub SprComboFill(ByRef spr As FarPoint.Win.Spread.SheetView, ByVal col As Integer, ByVal query As String)
        On Error GoTo L1
        Dim dt As DataTable = GetTable(query)
        ' With no rows the upper bound is -1, which declares a zero-length array, so the column
        ' gets a combo with no items.
        Dim Value(dt.Rows.Count - 1) As String
        For counter As Integer = 0 To dt.Rows.Count - 1
            Value(counter) = dt.Rows(counter)(0).ToString()
        Next
        Dim ct1 As FarPoint.Win.Spread.CellType.ComboBoxCellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
        ct1.Items = Value
        spr.Columns(col).CellType = ct1
L0:
        cnChallan.Close()
        Exit Sub
L1:
        MsgBox("Error at Connect Function " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume L0
    End Sub
    ''' <summary>
    ''' Builds a quoted SQL text literal by doubling every single quote and wrapping the result in
    ''' quotes: it's becomes 'it''s'. A Nothing argument raises NullReferenceException at Replace.
    ''' </summary>
    Public Shared Function sqlString(ByVal s As String) As String
        s = s.Replace("'", "''")
        sqlString = "'" & s & "'"
    End Function
    ''' <summary>
    ''' Visits only the direct children of f, because the loop does not recurse, so controls inside
    ''' panels or group boxes keep their values. f is late bound, so any object with a Controls
    ''' collection is accepted. The date picker text comes from converting today's date with the
    ''' current culture, so after ChangeDateFormat it follows that pattern.
    ''' </summary>
    Public Shared Sub ClearFrom(ByVal f As Object)
        Dim c As Control
        For Each c In f.controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then
                c.Text = ""
            End If
            If TypeOf c Is DateTimePicker Then
                c.Text = Date.Today
            End If
        Next

    End Sub
    'to get datatable 
    Public Shared Function GetTable(ByVal sql As String) As DataTable
        On Error GoTo L1
        ' Reopens the same connection object directly and leaves it open afterwards. On any error
        ' the function returns Nothing after the message, because no value was assigned before the
        ' jump to L0.
        If cnChallan.State <> ConnectionState.Open Then
            cnChallan.Open()
        End If
        Dim da As New OleDb.OleDbDataAdapter(sql, cnChallan)
        Dim dt As New DataTable()
        da.Fill(dt)
        Return dt
L0:
        Exit Function
L1:
        MsgBox("Error at Connect Function " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume L0
    End Function
    ''' <summary>
    ''' On success the reader and the shared connection are both left open, because the reader needs
    ''' the connection while rows are read. The caller must therefore close both. While the reader
    ''' is open, other commands on cnChallan cannot run. Only the error path closes the connection,
    ''' and it returns Nothing.
    ''' </summary>
    Public Shared Function GetReader(ByVal StrSql As String) As OleDb.OleDbDataReader
        On Error GoTo L1
        If cnChallan.State = ConnectionState.Closed Or cnChallan.State = ConnectionState.Broken Then
            DataGateway.CheckDatabaseConnection()
        End If
        Dim cmdd As OleDb.OleDbCommand
        Dim rd As OleDb.OleDbDataReader
        cmdd = New OleDb.OleDbCommand(StrSql, cnChallan)
        rd = cmdd.ExecuteReader
        Return rd
L0:
        cnChallan.Close()
        Exit Function
L1:
        MsgBox("Error at Connect Function " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume L0
    End Function


    ''' <summary>
    ''' Returns the first column of the first row as text, or an empty string when no row comes
    ''' back; a database null also yields an empty string through ToString. A query returning the
    ''' count 12 gives "12". When t is passed, the command joins that transaction. The connection is
    ''' closed after each call, even if it was open on entry. On error the result is Nothing,
    ''' because it is assigned only at the end.
    ''' </summary>
    Public Shared Function Getsqlvalue(ByVal sql As String, Optional ByVal t As System.Data.OleDb.OleDbTransaction = Nothing) As String
        On Error GoTo L1

        Dim str As String = ""
        Dim cmd As New OleDb.OleDbCommand
        If cnChallan.State <> ConnectionState.Open Then
            cnChallan.Open()
        End If
        If t Is Nothing Then
            cmd = New OleDb.OleDbCommand(sql, cnChallan)
        Else
            cmd = New OleDb.OleDbCommand(sql, cnChallan, t)
        End If
        Dim rdr As OleDb.OleDbDataReader = cmd.ExecuteReader
        If rdr.Read Then
            str = rdr(0).ToString
        Else
            str = ""
        End If
        ' The value was already copied into str, so closing the reader and then the connection
        ' does not lose it.
        cmd.Dispose()
        cmd = Nothing
        rdr.Close()
        cnChallan.Close()
        Getsqlvalue = IIf(IsDBNull(str), "", str)
L0:
        Exit Function
L1:
        MsgBox("Error at Connect Function " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        Resume L0
    End Function
    ''' <summary>
    ''' Runs a statement that returns no rows and leaves the connection open afterwards.
    ''' </summary>
    Public Shared Sub RunSql(ByVal sql As String)

        On Error GoTo L1

        Dim newcmd As New OleDb.OleDbCommand
        If cnChallan.State = ConnectionState.Closed Or cnChallan.State = ConnectionState.Broken Then
            DataGateway.CheckDatabaseConnection()
        End If

        newcmd = New OleDb.OleDbCommand(sql, cnChallan)
        newcmd.ExecuteNonQuery()
        newcmd.Dispose()
        newcmd = Nothing
L0:
        Exit Sub
L1:
        ' This branch is empty, so errors whose text begins with "Duplicate column name" reach
        ' Resume L0 with no message; every other error is shown.
        If Err.Description.StartsWith("Duplicate column name") Then

        Else
            MsgBox("Error at Connect Function " & vbCrLf & Err.Description, MsgBoxStyle.Information)
        End If
        Resume L0
    End Sub
    ''' <summary>
    ''' On Error Resume Next skips any failing line without a message, so the caller cannot tell
    ''' whether the statement ran. Because execution carries on past errors, the final Close always
    ''' runs, unlike in RunSql.
    ''' </summary>
    Public Shared Sub RunSqlResumeNext(ByVal sql As String)
        On Error Resume Next
        Dim newcmd As New OleDb.OleDbCommand
        If cnChallan.State = ConnectionState.Closed Or cnChallan.State = ConnectionState.Broken Then
            DataGateway.CheckDatabaseConnection()
        End If
        newcmd = New OleDb.OleDbCommand(sql, cnChallan)
        newcmd.ExecuteNonQuery()
        newcmd.Dispose()
        newcmd = Nothing
        cnChallan.Close()
    End Sub
    ''' <summary>
    ''' Centres the caption by prefixing spaces. SizeONeSp is the left offset of the centred text:
    ''' half the form width minus half the trimmed caption width. For a form 400 wide, a caption 100
    ''' wide and a space 4 wide, the offset is 150. After 37 passes the total is 148, and 4 + 148 is
    ''' no longer below 150, so 38 spaces are prefixed.
    ''' </summary>
    Public Shared Sub CenterForm(ByVal f As Form)
        Dim g As System.Drawing.Graphics = f.CreateGraphics
        Dim SizeONeSp As Double
        SizeONeSp = (f.Width / 2) - (g.MeasureString(f.Text.Trim, f.Font).Width / 2)
        Dim CenteringSpace As Double
        CenteringSpace = g.MeasureString(" ", f.Font).Width
        g.Dispose()
        Dim padString As String = " "
        Dim TotalSpaceOccupied As Integer = 0

        ' The body runs at least once, so even a caption wider than the form gets two leading
        ' spaces.
        Do
            padString = padString & " "
            ' The total is an Integer, so each addition is rounded; a space 3.6 wide adds up as 4,
            ' then 8.
            TotalSpaceOccupied = TotalSpaceOccupied + CenteringSpace
        Loop While (CenteringSpace + TotalSpaceOccupied) < SizeONeSp


        ' The padding goes before the untrimmed caption, so calling this again on the same form
        ' adds another run of spaces.
        f.Text = padString & f.Text

    End Sub
    ''' <summary>
    ''' Takes KeyPress event args. Backspace and the decimal point pass, and any other non-digit is
    ''' rejected by marking the event handled, which blocks letters, signs and spaces.
    ''' </summary>
    Public Shared Sub OnlyNumber(ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' e.Handled is set to true in order to reject that input 
        If e.KeyChar = ControlChars.Back Or e.KeyChar = "." Then Exit Sub
        If Not Char.IsDigit(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Writes the pending row changes of dtDataTable back to the database. The command builder
    ''' derives insert, update and delete commands from the select in strsql. That select must read
    ''' one table and return its primary key or a unique column for updates and deletes to be
    ''' generated. There is no handler here, so failures reach the caller as exceptions.
    ''' </summary>
    Shared Sub UpdateDataSet(ByVal strsql As String, ByVal dtDataTable As DataTable)
        If cnChallan.State = ConnectionState.Closed Or cnChallan.State = ConnectionState.Broken Then
            cnChallan.Dispose()
            cnChallan = New OleDb.OleDbConnection(strRegConnectionString)
            cnChallan.Open()
        End If
        Dim cbOleDb As New OleDb.OleDbCommandBuilder()
        Dim daOleDbAdapter As New OleDb.OleDbDataAdapter(strsql, cnChallan)
        cbOleDb = New OleDb.OleDbCommandBuilder(daOleDbAdapter)
        ' Only rows marked Added, Modified or Deleted are sent, and each row's changes are
        ' accepted once it succeeds.
        daOleDbAdapter.Update(dtDataTable)
    End Sub
    ''' <summary>
    ''' Copies the current culture by name and sets both the short and long date patterns to
    ''' two-digit day, two-digit month and four-digit year, separated by slashes. The copy is
    ''' installed on the calling thread only, so formatting and parsing on other threads keep their
    ''' own culture.
    ''' </summary>
    Public Shared Sub ChangeDateFormat()
        Dim ci As New CultureInfo(CultureInfo.CurrentCulture.Name)
        ci.DateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
        ci.DateTimeFormat.DateSeparator = "/"
        ci.DateTimeFormat.LongDatePattern = "dd/MM/yyyy"
        Thread.CurrentThread.CurrentCulture = ci

    End Sub
    ''' <summary>
    ''' Dictionary.Add raises ArgumentException for a key already present. Nothing here clears the
    ''' table or catches that error, so a second call in the same process fails on its first entry;
    ''' this must run only once.
    ''' </summary>
    Public Shared Sub GetBankName()

        dicBankIFS.Add("ABHY", "Abhyudaya Cooperative Bank")
        dicBankIFS.Add("ADCB", "Abu Dhabi Commercial Bank")
        dicBankIFS.Add("AMCB", "Ahmedabad Mercantile Cooperative Bank")
        dicBankIFS.Add("AKJB", "Akola Janata Commercial Cooperative Bank")
        dicBankIFS.Add("ALLA", "Allahabad Bank")
        dicBankIFS.Add("AUCB", "Almora Urban Co-Operative Bank ltd")
        ' This name and the next start with a space, and lookups return them exactly as stored.
        dicBankIFS.Add("ANDB", " Andhra Bank")
        dicBankIFS.Add("APGB", " Andhra Pragathi Grameena Bank")
        dicBankIFS.Add("ASBL", "Apna Sahakari Bank Ltd")
        dicBankIFS.Add("ANZB", "Australia and New Zealand Banking Group Ltd")
        dicBankIFS.Add("UTIB", "Axis Bank")
        dicBankIFS.Add("IBBK", "Bank International Indonesia")
        dicBankIFS.Add("BOFA", "Bank of America")
        dicBankIFS.Add("BBKM", "Bank of Bahrein and Kuwait")
        dicBankIFS.Add("BARB", "Bank of Baroda")
        dicBankIFS.Add("BCEY", "Bank of Ceylon")
        dicBankIFS.Add("BKID", "Bank of India")
        dicBankIFS.Add("MAHB", "Bank of Maharashtra")
        dicBankIFS.Add("BOTM", "Bank of Tokyo Mitsubishi Ltd")
        dicBankIFS.Add("BARC", "Barclays Bank")
        dicBankIFS.Add("BACB", "Bassein Catholic Co-Op Bank Ltd")
        dicBankIFS.Add("BCBM", "Bharat Cooperative Bank Mumbai Ltd")
        dicBankIFS.Add("BMBL", "Bharatiya Mahila Bank Ltd")
        dicBankIFS.Add("BNPA", "BNP Paribas Bank")
        dicBankIFS.Add("CNRB", "Canara Bank")
        dicBankIFS.Add("CLBL", "Capital Small Finance Bank Limited")
        dicBankIFS.Add("CSBK", "Catholic Syrian Bank")
        dicBankIFS.Add("CBIN", "Central Bank of India")
        dicBankIFS.Add("CTCB", "Chinatrust Commercial Bank")
        dicBankIFS.Add("CITI", "CITI Bank")
        dicBankIFS.Add("CCBL", "Citizen Credit Cooperative Bank")
        dicBankIFS.Add("CIUB", "City Union Bank Ltd")
        dicBankIFS.Add("CTBA", "Commonwealth Bank of Australia")
        dicBankIFS.Add("CORP", "Corporation Bank")
        dicBankIFS.Add("CRLY", "Credit Agricole Corporate and Investment Bank")
        dicBankIFS.Add("CRES", "Credit Suisse AG")
        dicBankIFS.Add("DBSS", "DBS Bank Ltd")
        dicBankIFS.Add("DCBL", "DCB Bank Ltd")
        dicBankIFS.Add("BKDN", "Dena Bank")
        dicBankIFS.Add("DICG", "Deposit Insurance and Credit Guarantee Corporation")
        dicBankIFS.Add("DEUT", "Deutsche Bank")
        dicBankIFS.Add("DLXB", "Dhanlaxmi Bank Ltd")
        dicBankIFS.Add("DICG ", " DICGC")
        dicBankIFS.Add("DOHB", "Doha Bank QSC")
        dicBankIFS.Add("DNSB", "Dombivli Nagari Sahakari Bank Ltd")
        dicBankIFS.Add("EIBI", "Export Import Bank of India")
        dicBankIFS.Add("FDRL", "Federal Bank Ltd")
        dicBankIFS.Add("FIRN", "Firstrand Bank Ltd")
        dicBankIFS.Add("PJSB", "G P Parsik Bank")
        dicBankIFS.Add("GGBK", "Gurgaon Gramin Bank Ltd")
        dicBankIFS.Add("HDFC", "HDFC Bank Ltd")
        dicBankIFS.Add("HSBC", "HSBC")
        dicBankIFS.Add("ICIC", "ICICI Bank Ltd")
        dicBankIFS.Add("IBKL", "IDBI Ltd")
        dicBankIFS.Add("IDIB", "Indian Bank")
        dicBankIFS.Add("IOBA", "Indian Overseas Bank")
        dicBankIFS.Add("INDB", "Indusind Bank Ltd")
        dicBankIFS.Add("ICBK", "Industrial and Commercial Bank of China Ltd")
        dicBankIFS.Add("VYSA", "ING Vysya Bank Ltd")
        dicBankIFS.Add("JJSB", "Jalgaon Janata Sahkari Bank Ltd")
        dicBankIFS.Add("JSBL", "Janakalyan Sahakari Bank Ltd")
        dicBankIFS.Add("JASB", "Janaseva Sahakari Bank (Borivli) Ltd")
        dicBankIFS.Add("JANA", "Janaseva Sahakari Bank Ltd")
        dicBankIFS.Add("JSBP", "Janata Sahakari Bank Ltd (Pune)")
        dicBankIFS.Add("CHAS", "JP Morgan Chase Bank NA")
        dicBankIFS.Add("KAIJ", "Kallappanna Awade Ichalkaranji Janata Sahakari Bank Ltd")
        dicBankIFS.Add("KCCB", "Kalupur Commercial Cooperative Bank")
        dicBankIFS.Add("KCBL", "Kapol Cooperative Bank")
        dicBankIFS.Add("KARB", "Karnataka Bank Ltd")
        dicBankIFS.Add("KVGB", "Karnataka Vikas Grameena Bank")
        dicBankIFS.Add("KVBL", "Karur Vysya Bank")
        dicBankIFS.Add("KLGB", "Kerala Gramin Bank")
        dicBankIFS.Add("KKBK", "Kotak Mahindra Bank")
        dicBankIFS.Add("LAVB", "Laxmi Vilas Bank")
        dicBankIFS.Add("MCBL", "Mahanagar Cooperative Bank Ltd")
        dicBankIFS.Add("MSCI", "Maharastra State Cooperative Bank")
        dicBankIFS.Add("MSHQ", "Mashreq Bank")
        dicBankIFS.Add("MHCB", "Mizuho Corporate Bank Ltd")
        dicBankIFS.Add("NUCB", "Nagar Urban Co-Operative Bank")
        dicBankIFS.Add("NGSB", "Nagpur Nagrik Sahakari Bank Ltd")
        dicBankIFS.Add("NATA", "National Australia Bank")
        dicBankIFS.Add("NICB", "New India Cooperative Ban Ltd")
        dicBankIFS.Add("NKGS", "NKGSB Cooperative Bank Ltd")
        dicBankIFS.Add("NMGB", "North Malabar Gramin Bank")
        dicBankIFS.Add("NNSB", "Nutan Nagarik Sahakari Bank Ltd")
        dicBankIFS.Add("OIBA", "Oman International Bank")
        dicBankIFS.Add("ORBC", "Oriental Bank of Commerce")
        dicBankIFS.Add("PKGB", "Pragathi Krishna Gramin Bank")
        dicBankIFS.Add("PRTH", "Prathama Bank")
        dicBankIFS.Add("PMEC", "Prime Co-Operative Bank Ltd")
        dicBankIFS.Add("PMCB", "Punjab and Maharashtra Cooperative Bank Ltd")
        dicBankIFS.Add("PSIB", "Punjab and Sind Bank")
        dicBankIFS.Add("PUNB", "Punjab National Bank")
        dicBankIFS.Add("RABO", "Rabobank International")
        dicBankIFS.Add("RSBL", "Rajgurunagar Sahakari Bank Ltd")
        dicBankIFS.Add("RNSB", "Rajkot Nagarik Sahakari Bank Ltd")
        dicBankIFS.Add("RBIS", "Reserve Bank of India")
        dicBankIFS.Add("SAHE", "Sahebrao Deshmukh Co-Op. Bank Ltd")
        dicBankIFS.Add("SABR", "SBER Bank")
        dicBankIFS.Add("SHBK", "Shinhan Bank")
        dicBankIFS.Add("SKSB", "Shikshak Sahakari Bank Ltd")
        dicBankIFS.Add("CRUB", "Shri Chhatrapati Rajarshi Shahu Urban Co-Op Bank Ltd")

        dicBankIFS.Add("SOGE", "Societe Generale")
        dicBankIFS.Add("SJSB", "Solapur Janata Sahkari Bank Ltd")
        dicBankIFS.Add("SIBL", "South Indian Bank")
        dicBankIFS.Add("SCBL", "Standard Chartered Bank")
        dicBankIFS.Add("SBBJ", "State Bank of Bikaner and Jaipur")
        dicBankIFS.Add("SBHY", "State Bank of Hyderabad")
        dicBankIFS.Add("SBIN", "State Bank of India")
        dicBankIFS.Add("STCB", "State Bank of Mauritius Ltd")
        dicBankIFS.Add("SBMY", "State Bank of Mysore")
        dicBankIFS.Add("STBP", "State Bank of Patiala")
        dicBankIFS.Add("SBTR", "State Bank of Travancore")
        dicBankIFS.Add("SMBC", "Sumitomo Mitsui Banking Corporation")
        dicBankIFS.Add("SUTB", "Sutex Cooperative Bank Ltd")
        dicBankIFS.Add("SYNB", "Syndicate Bank")
        dicBankIFS.Add("TMBL", "Tamil Nadu Mercantile Bank")
        dicBankIFS.Add("APMC", "The A.P. Mahesh Co-Op Urban Bank Ltd")
        dicBankIFS.Add("ADCC", "The Akola District Central Co-Operative Bank")
        dicBankIFS.Add("APBL", "The Andhra Pradesh State Coop Bank Ltd")
        dicBankIFS.Add("NOSC", "The Bank of Nova Scotia")
        dicBankIFS.Add("COSB", "The Cosmos Cooperative Bank Ltd")
        dicBankIFS.Add("DLSC", "The Delhi State Cooperative Bank Ltd")
        dicBankIFS.Add("GDCB", "The Gadchiroli District Central Cooperative Bank Ltd")
        dicBankIFS.Add("GBCB", "The Greater Bombay Co-operative Bank Ltd")
        dicBankIFS.Add("GSCB", "The Gujarat State Co-Operative Bank Ltd")
        dicBankIFS.Add("JPCB", "The Jalgaon Peoples Co-Op Bank")
        dicBankIFS.Add("JAKA", "The Jammu and Kashmir Bank")
        dicBankIFS.Add("KJSB", "The Kalyan Janata Sahakari Bank Ltd")
        dicBankIFS.Add("KACE", "The Kangra Central Cooperative Bank Ltd")
        dicBankIFS.Add("KANG", "The Kangra Cooperative Bank Ltd")
        dicBankIFS.Add("KUCB", "The Karad Urban Co-op Bank Ltd")
        dicBankIFS.Add("KSCB", "The Karnataka State Apex Cooperative Bank Ltd")
        dicBankIFS.Add("KNSB", "The Kurmanchal Nagar Sahkari Bank Ltd")
        dicBankIFS.Add("MSNU", "The Mehsana Urban Cooperative Bank Ltd")
        dicBankIFS.Add("MDCB", "The Mumbai District Central Co-Op Bank Ltd")
        dicBankIFS.Add("MUBL", "The Municipal Co Operative Bank Ltd, Mumbai")
        dicBankIFS.Add("NTBL", "The Nainital Bank Ltd")
        dicBankIFS.Add("NMCB", "The Nasik Merchants Co-Op Bank Ltd")
        dicBankIFS.Add("RSCB", "The Rajasthan State Cooperative Bank Ltd")
        dicBankIFS.Add("ABNA", "The Royal Bank of Scotland N.V.")
        dicBankIFS.Add("SRCB", "The Saraswat Cooperative Bank Ltd")
        dicBankIFS.Add("SVBL", "The Seva Vikas Co-Operative Bank Ltd")
        dicBankIFS.Add("SVCB", "The Shamrao Vithal Cooperative Bank Ltd")
        dicBankIFS.Add("SDCB", "The Surat District Co Operative Bank Ltd")
        dicBankIFS.Add("SPCB", "The Surat Peoples Co-Op Bank Ltd")
        dicBankIFS.Add("TNSC", "The Tamilnadu State Apex Cooperative Bank")
        dicBankIFS.Add("TBSB", "The Thane Bharat Sahakari Bank Ltd")
        dicBankIFS.Add("TDCB", "The Thane District Central Co-Op Bank Ltd")
        dicBankIFS.Add("VARA", "The Varachha Co-Op. Bank Ltd")
        dicBankIFS.Add("VSBL", "The Vishweshwar Sahakari Bank Ltd")
        dicBankIFS.Add("WBSC", "The West Bengal State Cooperative Bank Ltd")
        dicBankIFS.Add("ZCBL", "The Zoroastrian Cooperative Bank Limited")
        dicBankIFS.Add("TJSB", "TJSB Sahakari Bank Ltd")
        dicBankIFS.Add("TGMB", "Tumkur Grain Merchants Cooperative Bank Ltd")
        dicBankIFS.Add("UCBA", "UCO Bank")
        dicBankIFS.Add("UBIN", "Union Bank of India")
        dicBankIFS.Add("UTBI", "United Bank of India")
        dicBankIFS.Add("UOVB", "United Overseas Bank")
        dicBankIFS.Add("VVSB", "Vasai Vikas Sahakari Bank Ltd")
        dicBankIFS.Add("VIJB", "Vijaya Bank")
        dicBankIFS.Add("WPAC", "Westpac Banking Corporation")
        dicBankIFS.Add("HVBK", "Woori Bank")
        dicBankIFS.Add("YESB", "Yes Bank Ltd")
        dicBankIFS.Add("ZSBL", "Zila Sahkari Bank Ltd Ghaziabad")
        dicBankIFS.Add("HCBL", "The HASTI Co-Operative Bank Ltd")
        dicBankIFS.Add("BDBL", "BANDHAN BANK LIMITED")
        dicBankIFS.Add("IDFB", "IDFC BANK LIMITED")
        dicBankIFS.Add("IBKO", "INDUSTRIAL BANK OF KOREA")
        dicBankIFS.Add("NBAD", "NATIONAL BANK OF ABU DHABI PJSC")
        dicBankIFS.Add("SUNB", "SURAT NATIONAL COOPERATIVE BANK LIMITED")
        dicBankIFS.Add("KOEX", "KEB Hana Bank")
        dicBankIFS.Add("RATN", "RBL Bank Limited")

        dicBankIFS.Add("PUCB", "The Pandharpur Urban Co Op. Bank Ltd. Pandharpur")
        dicBankIFS.Add("SBLS", "Samarth Sahakari Bank Ltd")
        dicBankIFS.Add("SMCB", "Shivalik Mercantile Co Operative Bank Ltd")
        dicBankIFS.Add("DEOB", "DEOGIRI NAGARI SAHAKARI BANK LTD. AURANGABAD")
        dicBankIFS.Add("HPSC", "HIMACHAL PRADESH STATE COOPERATIVE BANK LTD")
        dicBankIFS.Add("AIRP", "AIRTEL PAYMENTS BANK LIMITED")
        dicBankIFS.Add("ESFB", "EQUITAS SMALL FINANCE BANK LIMITED")
        dicBankIFS.Add("IDUK", "IDUKKI DISTRICT CO OPERATIVE BANK LTD")
        dicBankIFS.Add("MAHG", "Maharashtra Gramin Bank")
        dicBankIFS.Add("TSAB", "TELANGANA STATE COOP APEX BANK")
        dicBankIFS.Add("NVNM", "THE NAVNIRMAN CO-OPERATIVE BANK LIMITED")
        dicBankIFS.Add("UJVN", "Ujjivan Small Finance Bank Limited")
        dicBankIFS.Add("AUBL", "AU SMALL FINANCE BANK LIMITED")
        dicBankIFS.Add("ESMF", "ESAF SMALL FINANCE BANK LIMITED")
        dicBankIFS.Add("PYTM", "PAYTM PAYMENTS BANK LTD")
        dicBankIFS.Add("SURY", "SURYODAY SMALL FINANCE BANK LIMITED")
        dicBankIFS.Add("TTCB", "TEXTILE TRADERS CO OPERATIVE BANK LTD")
        dicBankIFS.Add("BARA", "THE BARAMATI SAHAKARI BANK LTD")
        dicBankIFS.Add("SIDC", "THE SINDHUDURG DISTRICT CENTRAL COOP BANK LTD")
        dicBankIFS.Add("UTKS", "UTKARSH SMALL FINANCE BANK")
        dicBankIFS.Add("FINO", "FINO PAYMENTS BANK")
        dicBankIFS.Add("FSFB", "FINCARE SMALL FINANCE BANK LTD")
        dicBankIFS.Add("KDCB", "KOZHIKODE DISTRICT COOPERATIAVE BANK LTD")

    End Sub
    ''' <summary>
    ''' Triples the height and raises the control above its siblings, and MinimisedSprad divides by
    ''' 3. Heights are integers, so maximising first round-trips exactly (100, 300, 100). Minimising
    ''' first loses the remainder: 100 becomes 33, and maximising then gives 99.
    ''' </summary>
    Public Shared Sub MaximiseSpread(ByVal sprActiveCintrol As System.Windows.Forms.Control)
        sprActiveCintrol.Height = Val(sprActiveCintrol.Height) * 3
        sprActiveCintrol.BringToFront()
    End Sub
    ''' <summary>
    ''' The control is not sent back, so it stays in front of its siblings after shrinking.
    ''' </summary>
    Public Shared Sub MinimisedSprad(ByVal sprActiveCintrol As System.Windows.Forms.Control)
        sprActiveCintrol.Height = Val(sprActiveCintrol.Height) / 3
    End Sub

  
    ''' <summary>
    ''' The shared strRegConnectionString set here is reused by OpenConnection and UpdateDataSet to
    ''' build fresh connections. Any failure jumps to L0, which reports it through ClsError and
    ''' brings frmApplicationSetting to the front instead of raising.
    ''' </summary>
    Public Shared Sub MakeConnection()
        On Error GoTo L0

        ' The database file is expected in DBPath under the fixed name "GalreRen Challan.mdb". The
        ' Jet 4.0 provider exists only for 32-bit processes.
        strRegConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DBPath & "\GalreRen Challan.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"

        cnChallan = New OleDb.OleDbConnection(strRegConnectionString)
        cnChallan.Open()

        Exit Sub
L0:
        ClsError.ReportErrors()
        frmApplicationSetting.Show()
        frmApplicationSetting.BringToFront()
    End Sub
    ''' <summary>
    ''' In any state other than Open, the old object is disposed and replaced. This needs
    ''' MakeConnection to have set the string and created the first object, because Dispose is
    ''' called on it. Code still holding the old object keeps a disposed instance. An Open failure
    ''' raises to the caller.
    ''' </summary>
    Public Shared Sub OpenConnection()

        If cnChallan.State <> ConnectionState.Open Then
            cnChallan.Dispose()
            cnChallan = New OleDb.OleDbConnection(strRegConnectionString)
            cnChallan.Open()
        End If
    End Sub

    ''' <summary>
    ''' Maps a status to 0 through 14, or to -1 when unknown. Text longer than two characters must
    ''' equal one of the names, so "Firm" gives 2; names such as "HUF" have three characters and
    ''' take this branch. Text of up to two characters is compared by value, so "7" and "07" give 7,
    ''' while "15" gives -1. A Nothing argument raises NullReferenceException at the length check.
    ''' </summary>
    Public Shared Function StatusCode(ByVal strC As String) As Int16
        If strC.Length > 2 Then
            Select Case strC
                Case "Individual"
                    Return 0
                Case "HUF"
                    Return 1
                Case "Firm"
                    Return 2
                Case "Professional Firm"
                    Return 3
                Case "Unregistered Firm"
                    Return 4
                Case "AOP"
                    Return 5
                Case "AOP (Trusts)"
                    Return 6
                Case "BOI"
                    Return 7
                Case "Artificial Juridical Person"
                    Return 8
                Case "Co-operative Society"
                    Return 9
                Case "Public Company"
                    Return 10
                Case "Private Company"
                    Return 11
                Case "Local Authority"
                    Return 12
                Case "Foreign Company"
                    Return 13
                Case "Limited Liability Firm"
                    Return 14
                Case Else
                    Return -1
            End Select
        Else
            ' Non-numeric short text such as "AB" returns here, because comparing it with the
            ' numbers below would raise a conversion error.
            If Not IsNumeric(strC) Then Return -1
            Select Case strC
                Case 0
                    Return 0
                Case 1
                    Return 1
                Case 2
                    Return 2
                Case 3
                    Return 3
                Case 4
                    Return 4
                Case 5
                    Return 5
                Case 6
                    Return 6
                Case 7
                    Return 7
                Case 8
                    Return 8
                Case 9
                    Return 9
                Case 10
                    Return 10
                Case 11
                    Return 11
                Case 12
                    Return 12
                Case 13
                    Return 13
                Case 14
                    Return 14
                Case Else
                    Return -1
            End Select
        End If
    End Function
End Class
