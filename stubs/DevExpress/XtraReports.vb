' A plain stand-in for DevExpress XtraReports: it holds the report's controls and draws nothing.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Drawing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    Public Class StylePriority
        Public Property UseBorderColor As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    Public Class XRControl
        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property Padding As PaddingInfo
        Public Property Borders As BorderSide
        Public Property BorderColor As Color
        Public Property Font As Font
        Public Property Text As String = ""
        Public Property TextAlignment As TextAlignment
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property Controls As New List(Of XRControl)
    End Class

    Public Class XRLabel
        Inherits XRControl
        Public Property Multiline As Boolean
    End Class

    Public Class XRTableCell
        Inherits XRLabel
    End Class

    Public Class XRTableRow
        Inherits XRControl
        Public ReadOnly Property Cells As New List(Of XRTableCell)
    End Class

    Public Class XRTable
        Inherits XRControl
        Implements ISupportInitialize
        Public ReadOnly Property Rows As New List(Of XRTableRow)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public MustInherit Class Band
        Inherits XRControl

        Public Property Height As Integer
            Get
                Return Size.Height
            End Get
            Set(ByVal value As Integer)
                Size = New Size(Size.Width, value)
            End Set
        End Property
    End Class

    Public Class DetailBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class ReportHeaderBand
        Inherits Band
    End Class

    Public Class GroupHeaderBand
        Inherits Band
    End Class

    Public Class ReportFooterBand
        Inherits Band
    End Class

    Public Class XtraReport
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Bands As New List(Of Band)
        Public Property Borders As BorderSide
        Public Property Margins As Printing.Margins
        Public Property Version As String

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
