' Stand-in for Crystal Reports (no registry serves it and it needs Windows): only the types and
' members that DALDERO calls. It renders no report; the viewer shows as plain text the report file
' it was given, its selection formula and each parameter with its value.

Namespace Global.CrystalDecisions.Shared

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

    Public Interface IParameterField
    End Interface

    Public Class ParameterDiscreteValue
        Public Property Value As Object
    End Class

    Public Class ParameterField
        Implements IParameterField
        Public Property ParameterFieldName As String
        Public ReadOnly Property CurrentValues As New List(Of ParameterDiscreteValue)
    End Class

    Public Class ParameterFields
        Inherits List(Of ParameterField)
    End Class

    Public Class ConnectionInfo
        ''' <summary>
        ''' Only stored in this stub, and nothing here logs on with it, where Crystal Reports uses
        ''' it to connect to the report's database.
        ''' </summary>
        Public Property Password As String
    End Class

    Public Class TableLogOnInfo
        Public ReadOnly Property ConnectionInfo As New ConnectionInfo
    End Class

End Namespace

Namespace Global.CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(6)
    End Class

End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class Section
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class DataDefinition
        Public ReadOnly Property ParameterFields As New CrystalDecisions.Shared.ParameterFields
    End Class

    Public Class ReportOptions
        Public Property EnableSaveDataWithReport As Boolean
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property ReportOptions As New ReportOptions
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        ''' <summary>
        ''' Only stored in this stub, which loads nothing from it, where a Crystal Reports report
        ''' class uses its resource name to load the embedded report.
        ''' </summary>
        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None
        GroupTree
    End Enum

    ''' <summary>Shows what the report would be made of, as text.</summary>
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox

        Private _reportSource As Object
        Private _parametros As CrystalDecisions.Shared.ParameterFields
        Private _formula As String = ""

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = System.Windows.Forms.ScrollBars.Both
        End Sub

        Public ReadOnly Property LogOnInfo As New List(Of CrystalDecisions.Shared.TableLogOnInfo) From {New CrystalDecisions.Shared.TableLogOnInfo}
        Public Property ToolPanelView As ToolPanelViewType

        Public Property ReportSource As Object
            Get
                Return _reportSource
            End Get
            Set(value As Object)
                _reportSource = value
                Mostrar()
            End Set
        End Property

        Public Property ParameterFieldInfo As CrystalDecisions.Shared.ParameterFields
            Get
                Return _parametros
            End Get
            Set(value As CrystalDecisions.Shared.ParameterFields)
                _parametros = value
                Mostrar()
            End Set
        End Property

        Public Property SelectionFormula As String
            Get
                Return _formula
            End Get
            Set(value As String)
                _formula = value
                Mostrar()
            End Set
        End Property

        Private Sub Mostrar()
            Dim texto As New System.Text.StringBuilder
            texto.AppendLine("Relatório: " & Convert.ToString(_reportSource))
            texto.AppendLine("Fórmula de seleção: " & _formula)
            texto.AppendLine("Parâmetros:")
            If _parametros IsNot Nothing Then
                For Each campo In _parametros
                    For Each valor In campo.CurrentValues
                        texto.AppendLine("  " & campo.ParameterFieldName & " = " & Convert.ToString(valor.Value))
                    Next
                Next
            End If
            Text = texto.ToString()
        End Sub
    End Class

End Namespace
