Imports System.Data.OleDb

''' <summary>
''' Shared members run SQL through the one connection held in GalreRen_TDS.cnChallan, which
''' CheckDatabaseConnection creates or renews before each use; the year-list members are instance
''' methods and touch no database.
''' </summary>
Public Class DataGateway

    ''' <summary>
    ''' METHOD CheckDatabaseConnection 
    ''' </summary>
    ''' <remarks>THIS METHOD USED TO CHECK DATABASE CANNECTION
    ''' </remarks>
    Public Shared Sub CheckDatabaseConnection()
        Try
            ' On the first call the connection is built from strRegConnectionString and opened; if
            ' Open fails, the Catch only shows a message, and callers go on with the unopened
            ' object.
            If GalreRen_TDS.cnChallan Is Nothing Then
                GalreRen_TDS.cnChallan = New OleDbConnection(GalreRen_TDS.strRegConnectionString)
                GalreRen_TDS.cnChallan.Open()
            Else
                ' A Closed or Broken connection is disposed and replaced, not reopened; any other
                ' state leaves the existing object as it is.
                If GalreRen_TDS.cnChallan.State = ConnectionState.Closed Or GalreRen_TDS.cnChallan.State = ConnectionState.Broken Then
                    GalreRen_TDS.cnChallan.Dispose()
                    GalreRen_TDS.cnChallan = New System.Data.OleDb.OleDbConnection(GalreRen_TDS.strRegConnectionString)
                    GalreRen_TDS.cnChallan.Open()
                End If
            End If
        Catch Ex As Exception
            MessageBox.Show("CheckDatabaseConnection : " & Err.Description, Application.ProductName, MessageBoxButtons.OK)
        End Try
    End Sub

    ''' <summary>
    ''' STORES THE GIVEN DATA
    ''' </summary>
    Public Shared Function ExecuteQueryMaster(ByVal queryName As String) As Integer
        ' Stays 0 when the command throws, so callers get 0 after the message box rather than an
        ' exception.
        Dim noOfRowEffected As Integer
        Try
            CheckDatabaseConnection()
            Dim cm As New OleDbCommand(queryName, GalreRen_TDS.cnChallan)
            cm.CommandType = CommandType.Text
            cm.CommandText = queryName
            noOfRowEffected = cm.ExecuteNonQuery
        Catch ex As Exception
            MsgBox("Error : DataGateway - ExecuteQueryMaster :- " & vbCrLf & Err.Description)
        End Try
        Return noOfRowEffected
    End Function


    Public Shared Function ExecuteTableQueryMaster(ByVal objDt As DataTable) As Integer
        Dim noOfRowEffected As Integer
        Try
            CheckDatabaseConnection()
            Dim da As OleDbDataAdapter
            Dim cb As New OleDbCommandBuilder
            Dim ds As New DataSet

            ' The command builder derives insert, update and delete commands from this select text
            ' "TableData", so objDt's columns and key must match it.
            da = New OleDbDataAdapter("TableData", GalreRen_TDS.cnChallan)


            ' With no pending changes, Update is skipped and 0 is returned; otherwise Update
            ' returns the count of saved rows.
            If objDt.GetChanges() IsNot Nothing Then
                cb = New OleDbCommandBuilder(da)
                noOfRowEffected = da.Update(objDt)
            End If

        Catch ex As Exception
            MsgBox("Error : DataGateway - ExecuteTableQueryMaster :- " & vbCrLf & Err.Description)
        End Try
        Return noOfRowEffected
    End Function

    Public Function GetFinYear(ByVal givenYear As Integer) As List(Of String)
        Dim lstYear As New List(Of String)
        Try
            ' Example: givenYear 2020 in 2024 runs from 2008 to 2024, giving 17 ascending entries
            ' from "2008 - 2009" to "2024 - 2025"; a start after the current year gives an empty
            ' list.
            Dim intStartYear As Integer = givenYear - 12
            Dim intEndTime As Integer = (DateTime.Now).Year
            For i = intStartYear To intEndTime
                lstYear.Add(i.ToString & " - " & (i + 1).ToString)
                givenYear += 1
            Next
        Catch ex As Exception
            MsgBox("Error : DataGateway - GetFinYear :- " & vbCrLf & Err.Description)
        End Try
        Return lstYear
    End Function
    Public Function GetAssYear(ByVal givenYear As Integer) As List(Of String)
        Dim lstYear As New List(Of String)
        Try
            Dim intStartYear As Integer = givenYear - 12
            ' This goes one year further than GetFinYear and is then reversed: givenYear 2020 in
            ' 2024 yields 18 entries from "2025 - 2026" down to "2008 - 2009".
            Dim intEndTime As Integer = (DateTime.Now).Year + 1
            For i = intStartYear To intEndTime
                lstYear.Add(i.ToString & " - " & (i + 1).ToString)
                givenYear += 1
            Next
            lstYear.Reverse()
        Catch ex As Exception
            MsgBox("Error : DataGateway - GetAssYear :- " & vbCrLf & Err.Description)
        End Try
        Return lstYear
    End Function
End Class
