' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine): a plain
' report document. A report file in the stand-in's plain form is a text file naming the
' report's text objects, one a line; a line "[Name]" starts a section that holds the names
' below it, and a line starting with ' is a comment. The program sets the objects' text and
' suppression; the viewer and the printout show them.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text.RegularExpressions
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Private m_Definition As ReportDefinition
        Private ReadOnly m_PrintOptions As New PrintOptions
        Private m_FileName As String = ""

        ''' <summary>
        ''' Reads a plain report file. A missing file, or one that is not a list of object
        ''' names (such as a binary report), fails and leaves no report loaded.
        ''' </summary>
        Public Sub Load(ByVal filename As String, Optional ByVal openMethod As OpenReportMethod = OpenReportMethod.OpenReportByDefault)
            If String.IsNullOrEmpty(filename) Then Throw New ArgumentException("No report file was named.", "filename")
            If Not File.Exists(filename) Then Throw New FileNotFoundException("Load report failed: the report file was not found.", filename)

            Dim definition As New ReportDefinition
            Dim section As Section = Nothing
            Dim lineNo As Integer = 0
            Dim namePattern As New Regex("^[A-Za-z_][A-Za-z0-9_]*$")
            For Each rawLine As String In File.ReadAllLines(filename)
                lineNo += 1
                Dim line As String = rawLine.Trim()
                If line = "" OrElse line.StartsWith("'") Then Continue For
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    Dim sectionName As String = line.Substring(1, line.Length - 2).Trim()
                    If Not namePattern.IsMatch(sectionName) Then Throw New InvalidDataException(BadLine(filename, lineNo))
                    section = definition.Sections.Add(sectionName)
                ElseIf namePattern.IsMatch(line) Then
                    Dim textObject As New TextObject(line)
                    definition.ReportObjects.Add(textObject)
                    If section IsNot Nothing Then section.ReportObjects.Add(textObject)
                Else
                    Throw New InvalidDataException(BadLine(filename, lineNo))
                End If
            Next
            If definition.ReportObjects.Count = 0 Then Throw New InvalidDataException("Load report failed: " & filename & " names no report objects.")

            m_Definition = definition
            m_FileName = filename
        End Sub

        Private Shared Function BadLine(ByVal filename As String, ByVal lineNo As Integer) As String
            Return "Load report failed: " & filename & " line " & lineNo & " is not an object or section name."
        End Function

        Public ReadOnly Property ReportDefinition() As ReportDefinition
            Get
                If m_Definition Is Nothing Then Throw New InvalidOperationException("No report is loaded.")
                Return m_Definition
            End Get
        End Property

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return m_PrintOptions
            End Get
        End Property

        ''' <summary>The report's name (its file name without folder and extension), "" before Load.</summary>
        Friend ReadOnly Property Title() As String
            Get
                Return Path.GetFileNameWithoutExtension(m_FileName.Replace("\"c, "/"c))
            End Get
        End Property

        ''' <summary>
        ''' Prints the report's pages through System.Drawing.Printing on PrintOptions.PrinterName (the
        ''' default printer when empty): nCopies copies, pages startPageN to endPageN (0, 0 for all).
        ''' Where no printer is installed, the platform's printing refuses the job and its error is thrown.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            If Not IsLoaded Then Throw New InvalidOperationException("No report is loaded.")
            Using printDoc As Global.System.Drawing.Printing.PrintDocument = Global.CrystalDecisions.Windows.Forms.ReportPage.CreatePrintDocument(Me, startPageN, endPageN)
                If m_PrintOptions.PrinterName <> "" Then printDoc.PrinterSettings.PrinterName = m_PrintOptions.PrinterName
                printDoc.PrinterSettings.Copies = CShort(Math.Max(1, nCopies))
                printDoc.PrinterSettings.Collate = collated
                printDoc.Print()
            End Using
        End Sub

        Friend ReadOnly Property IsLoaded() As Boolean
            Get
                Return m_Definition IsNot Nothing
            End Get
        End Property

        ''' <summary>Unloads the report; a viewer or print of it then has nothing to show.</summary>
        Public Sub Close()
            m_Definition = Nothing
        End Sub

        Public Sub Dispose()
            Close()
        End Sub
    End Class

    Public Class ReportDefinition
        Private ReadOnly m_ReportObjects As New ReportObjects
        Private ReadOnly m_Sections As New Sections

        Public ReadOnly Property ReportObjects() As ReportObjects
            Get
                Return m_ReportObjects
            End Get
        End Property

        Public ReadOnly Property Sections() As Sections
            Get
                Return m_Sections
            End Get
        End Property
    End Class

    ''' <summary>The report objects by name, in the order the report file lists them.</summary>
    Public Class ReportObjects
        Implements IEnumerable(Of ReportObject)

        Private ReadOnly m_List As New List(Of ReportObject)
        Private ReadOnly m_ByName As New Dictionary(Of String, ReportObject)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>The object of that name; a name the report lacks fails.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                Dim found As ReportObject = Nothing
                If name Is Nothing OrElse Not m_ByName.TryGetValue(name, found) Then
                    Throw New ArgumentException("The report has no object named '" & name & "'.", "name")
                End If
                Return found
            End Get
        End Property

        Friend ReadOnly Property Count() As Integer
            Get
                Return m_List.Count
            End Get
        End Property

        Friend Sub Add(ByVal reportObject As ReportObject)
            If m_ByName.ContainsKey(reportObject.Name) Then Throw New InvalidDataException("Load report failed: the object '" & reportObject.Name & "' is named twice.")
            m_ByName.Add(reportObject.Name, reportObject)
            m_List.Add(reportObject)
        End Sub

        Private Function GetEnumerator() As IEnumerator(Of ReportObject) Implements IEnumerable(Of ReportObject).GetEnumerator
            Return m_List.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.GetEnumerator()
        End Function
    End Class

    Public Class Sections
        Private ReadOnly m_ByName As New Dictionary(Of String, Section)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>The section of that name; a name the report lacks fails.</summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Section
            Get
                Dim found As Section = Nothing
                If name Is Nothing OrElse Not m_ByName.TryGetValue(name, found) Then
                    Throw New ArgumentException("The report has no section named '" & name & "'.", "name")
                End If
                Return found
            End Get
        End Property

        ''' <summary>The section of that name, made when the file names it first.</summary>
        Friend Function Add(ByVal name As String) As Section
            Dim found As Section = Nothing
            If Not m_ByName.TryGetValue(name, found) Then
                found = New Section
                m_ByName.Add(name, found)
            End If
            Return found
        End Function
    End Class

    Public Class Section
        Private ReadOnly m_ReportObjects As New ReportObjects

        Public ReadOnly Property ReportObjects() As ReportObjects
            Get
                Return m_ReportObjects
            End Get
        End Property
    End Class

    Public MustInherit Class ReportObject
        Private ReadOnly m_Name As String
        Private ReadOnly m_ObjectFormat As New ObjectFormat

        Protected Sub New(ByVal name As String)
            m_Name = name
        End Sub

        Friend ReadOnly Property Name() As String
            Get
                Return m_Name
            End Get
        End Property

        Public ReadOnly Property ObjectFormat() As ObjectFormat
            Get
                Return m_ObjectFormat
            End Get
        End Property
    End Class

    Public Class TextObject
        Inherits ReportObject

        Private m_Text As String = ""

        Friend Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub

        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                m_Text = If(value, "")
            End Set
        End Property
    End Class

    Public Class ObjectFormat
        ''' <summary>True hides the object in the viewer and the printout.</summary>
        Public Property EnableSuppress() As Boolean
    End Class

    Public Class PrintOptions
        Private m_Margins As PageMargins

        Public Property PaperSize() As PaperSize = PaperSize.DefaultPaperSize
        Public Property PaperOrientation() As PaperOrientation = PaperOrientation.Portrait
        ''' <summary>The printer PrintToPrinter uses; "" is the default printer.</summary>
        Public Property PrinterName() As String = ""

        Public Sub ApplyPageMargins(ByVal margins As PageMargins)
            m_Margins = margins
        End Sub

        Friend ReadOnly Property Margins() As PageMargins
            Get
                Return m_Margins
            End Get
        End Property
    End Class

End Namespace
