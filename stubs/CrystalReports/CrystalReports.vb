' Stand-in for the Crystal Reports runtime (CrystalDecisions.*), a report renderer that can't run here: the members
' GeneralService calls. A report has no tables or sections of its own, and its PDF export is a real PDF (PDFsharp)
' that names the report file and the parameter values it was given.
Namespace CrystalDecisions.Shared

    Public Enum ExportFormatType
        PortableDocFormat = 5
    End Enum

    Public Enum ReportObjectKind
        SubreportObject = 5
    End Enum

    Public Class ConnectionInfo
        Public Property IntegratedSecurity As Boolean
        Public Property ServerName As String
        Public Property DatabaseName As String
        Public Property UserID As String
        Public Property Password As String
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class
End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Implements IDisposable

        Private _fileName As String
        Private ReadOnly _parameters As New List(Of KeyValuePair(Of String, Object))

        Public ReadOnly Property Database As New Database
        Public ReadOnly Property ReportDefinition As New ReportDefinition

        Public Sub Load(ByVal filename As String)
            If Not System.IO.File.Exists(filename) Then Throw New System.IO.FileNotFoundException("Load report failed.", filename)
            _fileName = filename
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal val As Object)
            _parameters.RemoveAll(Function(p) p.Key = name)
            _parameters.Add(New KeyValuePair(Of String, Object)(name, val))
        End Sub

        ''' <summary>
        ''' Ignores formatType and always returns a one-page blank PDF, while the Crystal Reports
        ''' runtime renders the loaded report in the format asked for.
        ''' </summary>
        Public Function ExportToStream(ByVal formatType As CrystalDecisions.Shared.ExportFormatType) As System.IO.Stream
            Dim document As New PdfSharp.Pdf.PdfDocument()
            document.Info.Title = System.IO.Path.GetFileName(_fileName)
            document.Info.Subject = String.Join("; ", _parameters.ConvertAll(Function(p) p.Key & "=" & Convert.ToString(p.Value)))
            document.AddPage()
            Dim stream As New System.IO.MemoryStream()
            document.Save(stream, False)
            stream.Position = 0
            Return stream
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class Tables
        Inherits List(Of Table)
    End Class

    Public Class Table
        Public Property LogOnInfo As New CrystalDecisions.Shared.TableLogOnInfo

        Public Sub ApplyLogOnInfo(ByVal logonInfo As CrystalDecisions.Shared.TableLogOnInfo)
            LogOnInfo = logonInfo
        End Sub
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Sections
    End Class

    Public Class Sections
        Inherits List(Of Section)
    End Class

    Public Class Section
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class

    Public Class ReportObjects
        Inherits List(Of ReportObject)
    End Class

    Public Class ReportObject
        Public Property Kind As CrystalDecisions.Shared.ReportObjectKind
    End Class

    Public Class SubreportObject
        Inherits ReportObject

        Public Property SubreportName As String

        ''' <summary>
        ''' Ignores subreportName and returns a new document with no file or parameters, while the
        ''' Crystal Reports runtime opens the named subreport of this report.
        ''' </summary>
        Public Function OpenSubreport(ByVal subreportName As String) As ReportDocument
            Return New ReportDocument()
        End Function
    End Class
End Namespace
