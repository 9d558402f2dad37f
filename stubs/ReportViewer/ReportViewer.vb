' Stand-in for Microsoft.Reporting.WinForms, a report renderer that cannot be had here. It reads
' the embedded .rdlc report definition, refuses a parameter that the report does not declare (as
' the real one does), and shows each text box of the report with its value (a literal text or
' =Parameters!name.Value) at its place, and the external image, which it loads from its path.
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports System.Xml.Linq

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal = 0
        PrintLayout = 1
    End Enum

    Public Class ReportParameter
        Public Property Name As String
        Public Property Value As String

        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Private mResource As String
        Private mAssembly As Assembly
        Private mDefinition As XDocument
        Friend Values As New Dictionary(Of String, String)

        Public Property EnableExternalImages As Boolean

        ''' <summary>The resource is looked up in the assembly that names it.</summary>
        Public Property ReportEmbeddedResource As String
            Get
                Return mResource
            End Get
            <MethodImpl(MethodImplOptions.NoInlining)>
            Set(value As String)
                mAssembly = Assembly.GetCallingAssembly()
                mResource = value
                mDefinition = Nothing
                Values.Clear()
            End Set
        End Property

        Friend Function Definition() As XDocument
            If mDefinition Is Nothing Then
                Using s As Stream = mAssembly.GetManifestResourceStream(mResource)
                    If s Is Nothing Then Throw New InvalidOperationException("The report definition '" & mResource & "' has not been specified.")
                    mDefinition = XDocument.Load(s)
                End Using
            End If
            Return mDefinition
        End Function

        Friend Shared Function Elements(doc As XDocument, name As String) As IEnumerable(Of XElement)
            Return doc.Descendants().Where(Function(e) e.Name.LocalName = name)
        End Function

        Friend Shared Function Child(e As XElement, name As String) As String
            Dim c As XElement = e.Elements().FirstOrDefault(Function(x) x.Name.LocalName = name)
            Return If(c Is Nothing, Nothing, c.Value)
        End Function

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            Dim declared As New HashSet(Of String)(Elements(Definition(), "ReportParameter").Select(Function(p) p.Attribute("Name").Value))
            For Each p As ReportParameter In parameters
                If Not declared.Contains(p.Name) Then
                    Throw New ArgumentException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
                End If
                Values(p.Name) = p.Value
            Next
        End Sub

        ''' <summary>A literal text, or the value of =Parameters!name.Value.</summary>
        Friend Function Evaluate(expr As String) As String
            If expr Is Nothing Then Return ""
            Dim m As Match = Regex.Match(expr, "^=Parameters!(\w+)\.Value$")
            If m.Success Then
                Dim v As String = Nothing
                Values.TryGetValue(m.Groups(1).Value, v)
                Return If(v, "")
            End If
            ' Any other expression, such as one using Fields! or a function, comes back as its
            ' literal text in this stub, unlike the real LocalReport, which evaluates report
            ' expressions.
            Return expr
        End Function
    End Class

    ''' <summary>Shows the report's text boxes as labels and its external image as a picture.</summary>
    Public Class ReportViewer
        Inherits UserControl

        Public ReadOnly Property LocalReport As New LocalReport
        Private ReadOnly mPage As New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = Color.White}

        Public Sub New()
            Controls.Add(mPage)
        End Sub

        ''' <summary>The page is always shown as it is laid out, so the mode changes nothing here.</summary>
        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        Private Shared Function Measure(v As String) As Integer
            If String.IsNullOrEmpty(v) Then Return 0
            Dim m As Match = Regex.Match(v.Trim(), "^([\d.]+)\s*(cm|mm|in|pt)?$")
            If Not m.Success Then Return 0
            Dim n As Double = Double.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)
            Select Case m.Groups(2).Value
                Case "cm" : n *= 96 / 2.54
                Case "mm" : n *= 96 / 25.4
                Case "in" : n *= 96
                Case "pt" : n *= 96 / 72
            End Select
            Return CInt(n)
        End Function

        ''' <summary>Where a report item stands on the page, from its Left, Top, Width and Height.</summary>
        Private Shared Function Place(item As XElement) As Rectangle
            Return New Rectangle(Measure(LocalReport.Child(item, "Left")), Measure(LocalReport.Child(item, "Top")),
                                 Math.Max(Measure(LocalReport.Child(item, "Width")), 10), Math.Max(Measure(LocalReport.Child(item, "Height")), 10))
        End Function

        ''' <summary>
        ''' The page is rebuilt at once on the calling thread, while the real ReportViewer renders
        ''' in the background and raises RenderingComplete when it is done.
        ''' </summary>
        Public Sub RefreshReport()
            mPage.Controls.Clear()
            If String.IsNullOrEmpty(LocalReport.ReportEmbeddedResource) Then Return
            Dim doc As XDocument = LocalReport.Definition()
            For Each tb As XElement In LocalReport.Elements(doc, "Textbox")
                Dim expr As String = tb.Descendants().Where(Function(x) x.Name.LocalName = "Value").Select(Function(x) x.Value).FirstOrDefault()
                ' Font, colour and border styles from the definition are not applied to these
                ' labels, unlike the real viewer.
                Dim l As New Label With {.Name = tb.Attribute("Name").Value, .Text = LocalReport.Evaluate(expr), .AutoSize = False, .Bounds = Place(tb)}
                mPage.Controls.Add(l)
            Next
            For Each img As XElement In LocalReport.Elements(doc, "Image")
                If LocalReport.Child(img, "Source") <> "External" OrElse Not LocalReport.EnableExternalImages Then Continue For
                Dim pb As New PictureBox With {.Name = img.Attribute("Name").Value, .SizeMode = PictureBoxSizeMode.Zoom, .Bounds = Place(img)}
                Dim path As String = LocalReport.Evaluate(LocalReport.Child(img, "Value"))
                If path.StartsWith("file:///", StringComparison.OrdinalIgnoreCase) Then path = path.Substring(8)
                path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
                If File.Exists(path) Then
                    Using s As New FileStream(path, FileMode.Open, FileAccess.Read)
                        pb.Image = New Bitmap(Image.FromStream(s))
                    End Using
                End If
                mPage.Controls.Add(pb)
            Next
        End Sub
    End Class
End Namespace
