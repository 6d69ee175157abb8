' Stand-in for the Crystal Reports shared types (CrystalDecisions.Shared): the page margins,
' paper settings and load option that the program's report code passes to ReportDocument.
Namespace CrystalDecisions.Shared

    ''' <summary>Page margins in twips (1/1440 inch), as the callers compute them (mm * 56.7).</summary>
    Public Structure PageMargins
        Public leftMargin As Integer
        Public topMargin As Integer
    End Structure

    ''' <summary>How ReportDocument.Load opens a report file.</summary>
    Public Enum OpenReportMethod
        OpenReportByDefault = 0
    End Enum

    ''' <summary>Paper size of a report; DefaultPaperSize leaves the printer's own.</summary>
    Public Enum PaperSize
        DefaultPaperSize = 0
        PaperA4 = 9
    End Enum

    ''' <summary>Paper orientation of a report.</summary>
    Public Enum PaperOrientation
        Portrait = 1
        Landscape = 2
    End Enum

End Namespace
