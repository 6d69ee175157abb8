Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Namespace GalreRenUpdate
Public Class clsUpdateDB
    ''' <summary>
    ''' Upgrades the schema through cnChallan, which must already be open. The steps run in this
    ''' order and each one tolerates failure, so a rerun on an upgraded file changes nothing
    ''' further.
    ''' </summary>
    Sub ChangeDB()
        CreateTable()
        AddColumn()
        ChangeDataType()
    End Sub
    Private Sub CreateTable()
        Dim cmd As New OleDbCommand
        cmd.Connection = cnChallan
        ' Jet SQL: COUNTER gives an auto-numbered ID and Memo holds long text. If the table
        ' already exists, the error is caught and only its message goes to the console.
        cmd.CommandText = "CREATE TABLE RegistrationDetails (ID COUNTER, UserID Text,UserLocation Text,UserPassword Text,LicenseComputerName Text,SiteKeyComputerName Text,SiteKey Text,LicenseKey Memo,BlockLicense Text,IsMultiuser Text)"

        Try
            cmd.ExecuteNonQuery()
            Console.WriteLine("Table created.")
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub

    Private Sub AddColumn()
        ' Resume Next lets each ALTER fail on its own, for example when the column was added on an
        ' earlier run, and moves on to the next statement. One command object is reused, with the
        ' shared strsql holding each statement.
        On Error Resume Next
        Dim cmd As New OleDbCommand
        strsql = "ALTER TABLE [Form 26QB Details]  ADD TransfereePAN Text"
        cmd.Connection = cnChallan
        cmd.CommandText = strsql
        cmd.ExecuteNonQuery()

        strsql = "ALTER TABLE [Form 26QB Details]  ADD TransferorPAN Text"
        cmd.Connection = cnChallan
        cmd.CommandText = strsql
        cmd.ExecuteNonQuery()

        strsql = "ALTER TABLE [Form 26QB] ADD Lumpsum Text"
        cmd.Connection = cnChallan
        cmd.CommandText = strsql
        cmd.ExecuteNonQuery()

        strsql = "ALTER TABLE [Form 26QB] ADD Installment Text"
        cmd.Connection = cnChallan
        cmd.CommandText = strsql
        cmd.ExecuteNonQuery()

        strsql = "ALTER TABLE [Form 26QB] ADD TransferorResident Text"
        cmd.Connection = cnChallan
        cmd.CommandText = strsql
        cmd.ExecuteNonQuery()
        strsql = "ALTER TABLE [AssesseeInfo] ADD IncomeTaxPwd Text"
        cmd.Connection = cnChallan
        cmd.CommandText = strsql
        cmd.ExecuteNonQuery()
        strsql = "ALTER TABLE [AssesseeInfo] ADD IncomeTaxPwdTAN Text"
        cmd.Connection = cnChallan
        cmd.CommandText = strsql
        cmd.ExecuteNonQuery()

    End Sub


    Private Sub ChangeDataType()
        On Error Resume Next
        Dim cmd As New OleDbCommand
        ' Widens Ward and State to 200-character text; failures are skipped as in AddColumn.
        strsql = "ALTER TABLE AssesseeInfo ALTER COLUMN Ward Text(200)"
        cmd.Connection = cnChallan
        cmd.CommandText = strsql
        cmd.ExecuteNonQuery()

        strsql = "ALTER TABLE AssesseeInfo ALTER COLUMN State Text(200)"
        cmd.Connection = cnChallan
        cmd.CommandText = strsql
        cmd.ExecuteNonQuery()

    End Sub
End Class
End Namespace
