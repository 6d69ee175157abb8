' Stand-in for the Internet Explorer automation object (SHDocVw.InternetExplorer, ProgId
' "InternetExplorer.Application"): a plain browser host that loads no page. It records each
' address it is sent to, and what is typed into, chosen in or clicked on the page's form
' fields, and shows that record in a small window while Visible is True. It is never busy and
' each page is complete at once; a page holds whatever forms and fields the program names.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Namespace SHDocVw

    Public Enum tagREADYSTATE
        READYSTATE_COMPLETE = 4
    End Enum

    <ProgId("InternetExplorer.Application")>
    Public Class InternetExplorer
        Private m_Document As New PageDocument(Me)
        Private m_URL As String = ""
        Private ReadOnly m_Log As New List(Of String)
        Private m_Window As BrowserWindow
        Private m_Visible As Boolean
        Private m_AddressBar As Boolean = True
        Private m_Bounds As New Rectangle(0, 0, 800, 600)

        ''' <summary>Goes to a new, empty page at URL and records the address.</summary>
        Public Sub Navigate(ByVal URL As String)
            m_URL = If(URL, "")
            m_Document = New PageDocument(Me)
            Record("Navigate " & m_URL)
        End Sub

        ''' <summary>The page loaded last.</summary>
        Public ReadOnly Property Document() As Object
            Get
                Return m_Document
            End Get
        End Property

        ''' <summary>Nothing is ever loading.</summary>
        Public ReadOnly Property Busy() As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property ReadyState() As tagREADYSTATE
            Get
                Return tagREADYSTATE.READYSTATE_COMPLETE
            End Get
        End Property

        ''' <summary>Shows or hides the window with the address and the record.</summary>
        Public Property Visible() As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                m_Visible = value
                If value Then
                    Window.Show()
                    Window.BringToFront()
                ElseIf m_Window IsNot Nothing AndAlso Not m_Window.IsDisposed Then
                    m_Window.Hide()
                End If
            End Set
        End Property

        Public Property AddressBar() As Boolean
            Get
                Return m_AddressBar
            End Get
            Set(ByVal value As Boolean)
                m_AddressBar = value
                UpdateWindow()
            End Set
        End Property

        Public Property Left() As Integer
            Get
                Return m_Bounds.X
            End Get
            Set(ByVal value As Integer)
                m_Bounds.X = value
                UpdateWindow()
            End Set
        End Property

        Public Property Top() As Integer
            Get
                Return m_Bounds.Y
            End Get
            Set(ByVal value As Integer)
                m_Bounds.Y = value
                UpdateWindow()
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Return m_Bounds.Width
            End Get
            Set(ByVal value As Integer)
                m_Bounds.Width = value
                UpdateWindow()
            End Set
        End Property

        Public Property Height() As Integer
            Get
                Return m_Bounds.Height
            End Get
            Set(ByVal value As Integer)
                m_Bounds.Height = value
                UpdateWindow()
            End Set
        End Property

        Friend Sub Record(ByVal entry As String)
            m_Log.Add(entry)
            UpdateWindow()
        End Sub

        ''' <summary>The window, made anew when the user has closed it.</summary>
        Private ReadOnly Property Window() As BrowserWindow
            Get
                If m_Window Is Nothing OrElse m_Window.IsDisposed Then
                    m_Window = New BrowserWindow
                    ' Closing the window hides the browser, as closing the real one ends it.
                    AddHandler m_Window.FormClosed, Sub(sender As Object, e As FormClosedEventArgs) m_Visible = False
                    UpdateWindow()
                End If
                Return m_Window
            End Get
        End Property

        Private Sub UpdateWindow()
            If m_Window Is Nothing OrElse m_Window.IsDisposed Then Return
            m_Window.ShowRecord(m_URL, m_AddressBar, m_Log, m_Bounds)
        End Sub
    End Class

    ''' <summary>A page: its forms by name, made when the program first names one.</summary>
    Public Class PageDocument
        Private ReadOnly m_Browser As InternetExplorer
        Private ReadOnly m_Forms As New Dictionary(Of String, PageForm)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly m_Window As PageWindow

        Friend Sub New(ByVal browser As InternetExplorer)
            m_Browser = browser
            m_Window = New PageWindow(browser)
        End Sub

        Public ReadOnly Property Forms(ByVal name As Object) As PageForm
            Get
                Dim key As String = CStr(name)
                Dim found As PageForm = Nothing
                If Not m_Forms.TryGetValue(key, found) Then
                    found = New PageForm(m_Browser, key)
                    m_Forms.Add(key, found)
                End If
                Return found
            End Get
        End Property

        Public ReadOnly Property ParentWindow() As PageWindow
            Get
                Return m_Window
            End Get
        End Property
    End Class

    ''' <summary>The page's window, through which the program runs the page's script.</summary>
    Public Class PageWindow
        Private ReadOnly m_Browser As InternetExplorer

        Friend Sub New(ByVal browser As InternetExplorer)
            m_Browser = browser
        End Sub

        ''' <summary>Records the script; a plain page has no script to run.</summary>
        Public Sub ExecScript(ByVal code As String, ByVal language As String)
            m_Browser.Record("Script (" & language & ") " & code)
        End Sub
    End Class

    ''' <summary>A form of the page: its fields by name, made when the program first names one.</summary>
    Public Class PageForm
        Private ReadOnly m_Browser As InternetExplorer
        Private ReadOnly m_Name As String
        Private ReadOnly m_Elements As New Dictionary(Of String, PageElement)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal browser As InternetExplorer, ByVal name As String)
            m_Browser = browser
            m_Name = name
        End Sub

        Public ReadOnly Property Elements(ByVal name As Object) As PageElement
            Get
                Dim key As String = CStr(name)
                Dim found As PageElement = Nothing
                If Not m_Elements.TryGetValue(key, found) Then
                    found = New PageElement(m_Browser, m_Name & "." & key)
                    m_Elements.Add(key, found)
                End If
                Return found
            End Get
        End Property
    End Class

    ''' <summary>A form field: what is typed, the option chosen, and clicks are recorded.</summary>
    Public Class PageElement
        Private ReadOnly m_Browser As InternetExplorer
        Private ReadOnly m_Path As String
        Private m_Value As String = ""
        Private m_SelectedIndex As Integer = 0

        Friend Sub New(ByVal browser As InternetExplorer, ByVal path As String)
            m_Browser = browser
            m_Path = path
        End Sub

        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal value As String)
                m_Value = If(value, "")
                ' A password field shows dots on a page, and so it does in the record.
                If m_Path.IndexOf("password", StringComparison.OrdinalIgnoreCase) >= 0 Then
                    m_Browser.Record(m_Path & " = " & New String("*"c, m_Value.Length))
                Else
                    m_Browser.Record(m_Path & " = " & m_Value)
                End If
            End Set
        End Property

        Public Property SelectedIndex() As Integer
            Get
                Return m_SelectedIndex
            End Get
            Set(ByVal value As Integer)
                m_SelectedIndex = value
                m_Browser.Record(m_Path & " option " & value)
            End Set
        End Property

        Public Sub Click()
            m_Browser.Record(m_Path & " clicked")
        End Sub
    End Class

    ''' <summary>The window of the stand-in: the address and the record of the visit.</summary>
    Friend Class BrowserWindow
        Inherits Form

        Private ReadOnly m_Address As New TextBox
        Private ReadOnly m_Record As New ListBox

        Public Sub New()
            Me.Name = "InternetExplorer"
            Me.StartPosition = FormStartPosition.Manual
            Me.ShowInTaskbar = True
            m_Address.Name = "txtAddress"
            m_Address.ReadOnly = True
            m_Address.Dock = DockStyle.Top
            m_Record.Name = "lstRecord"
            m_Record.Dock = DockStyle.Fill
            m_Record.IntegralHeight = False
            Me.Controls.Add(m_Record)
            Me.Controls.Add(m_Address)
        End Sub

        Friend Sub ShowRecord(ByVal url As String, ByVal addressBar As Boolean, ByVal entries As List(Of String), ByVal bounds As Rectangle)
            Me.Text = If(url = "", "about:blank", url) & " - Internet Explorer (plain stand-in: no page is loaded)"
            m_Address.Text = url
            m_Address.Visible = addressBar
            Me.Bounds = bounds
            m_Record.BeginUpdate()
            m_Record.Items.Clear()
            For Each entry As String In entries
                m_Record.Items.Add(entry)
            Next
            m_Record.EndUpdate()
            If m_Record.Items.Count > 0 Then m_Record.TopIndex = m_Record.Items.Count - 1
        End Sub
    End Class

End Namespace
