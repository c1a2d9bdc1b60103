' Stand-in for VB-Report 8 (AdvanceSoftware.VBReport8), the commercial report library that fills the
' opinion form and shows it. Only the members the program calls: CellReport records the pages that are
' written (each cell's value by its address and each shape's cell), GetDocument hands that document
' on, and ViewerControl shows it as a plain read-only list of address and value per page. It reads no
' template and draws, prints and saves nothing.
Namespace AdvanceSoftware.VBReport8

    Public Enum ShapeType
        ShapeEllipse
    End Enum

    Public Enum SaveKind
        None
        Save
    End Enum

    Public Enum ReportFrame
        Hidden
        Visible
    End Enum

    Public Class ReportDrawing
        Public Property ShapeNoFill As Boolean
        Public ReadOnly Property Shapes As New List(Of ShapeType)

        ''' <summary>
        ''' Only the shape kind is kept and the position values are dropped, so the viewer lists a
        ''' shape against its cell but not where it lies. VB-Report places the shape at the given
        ''' position.
        ''' </summary>
        Public Sub AddShape(ByVal shape As ShapeType, ByVal ParamArray position() As Single)
            Shapes.Add(shape)
        End Sub
    End Class

    Public Class ReportCell
        Public ReadOnly Property Address As String
        Public Property Value As Object
        Public ReadOnly Property Drawing As New ReportDrawing

        Friend Sub New(ByVal strAddress As String)
            Address = strAddress
        End Sub
    End Class

    Public Class ReportPage
        Public ReadOnly Property SheetName As String
        ' Cells in the order they were first written.
        Public ReadOnly Property Cells As New List(Of ReportCell)

        Friend Sub New(ByVal strSheet As String)
            SheetName = strSheet
        End Sub
    End Class

    Public Class ReportDocument
        Public ReadOnly Property Pages As New List(Of ReportPage)
    End Class

    Public Class CellReport
        Inherits System.ComponentModel.Component

        Private ReadOnly documents As New Dictionary(Of String, ReportDocument)
        Private openDocument As ReportDocument
        Private openPage As ReportPage

        Public Property FileName As String
        Public Property TemporaryPath As String
        Public ReadOnly Property Report As ReportControl
        Public ReadOnly Property Page As PageControl

        Public Sub New()
            Report = New ReportControl(Me)
            Page = New PageControl(Me)
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            Me.New()
            container.Add(Me)
        End Sub

        ' "AB12": the cell of the open page at that address.
        Public Function Cell(ByVal strAddress As String) As ReportCell
            Dim found As ReportCell = openPage.Cells.Find(Function(c) c.Address = strAddress.ToUpperInvariant)
            If found Is Nothing Then
                found = New ReportCell(strAddress.ToUpperInvariant)
                openPage.Cells.Add(found)
            End If
            Return found
        End Function

        ' Column and row from 0: Pos(41, 2) is AP3.
        Public Function Pos(ByVal intCol As Integer, ByVal intRow As Integer) As ReportCell
            Dim strCol As String = ""
            intCol += 1
            While intCol > 0
                strCol = ChrW(AscW("A"c) + (intCol - 1) Mod 26) & strCol
                intCol = (intCol - 1) \ 26
            End While
            Return Cell(strCol & (intRow + 1).ToString)
        End Function

        Public Function GetDocument(ByVal strName As String) As ReportDocument
            Dim found As ReportDocument = Nothing
            documents.TryGetValue(strName, found)
            Return found
        End Function

        Public Class ReportControl
            Private ReadOnly owner As CellReport

            Friend Sub New(ByVal report As CellReport)
                owner = report
            End Sub

            Public Sub Start(ByVal strName As String)
                owner.openDocument = New ReportDocument
                owner.documents(strName) = owner.openDocument
            End Sub

            Public Sub File()
            End Sub

            Public Sub [End]()
                owner.openPage = Nothing
            End Sub
        End Class

        Public Class PageControl
            Private ReadOnly owner As CellReport

            Friend Sub New(ByVal report As CellReport)
                owner = report
            End Sub

            Public Sub Start(ByVal strSheet As String, ByVal strPattern As String)
                owner.openPage = New ReportPage(strSheet)
                owner.openDocument.Pages.Add(owner.openPage)
            End Sub

            Public Sub [End]()
            End Sub
        End Class
    End Class

    Public Class ViewerControl
        Inherits UserControl

        Private ReadOnly lstCells As New ListView
        Private objDocument As ReportDocument

        Public Property SaveFileName As String
        Public Property SaveKind As SaveKind
        Public Property ShowReportFrame As ReportFrame
        Public Property PrinterName As String

        Public Sub New()
            lstCells.Dock = DockStyle.Fill
            lstCells.View = View.Details
            lstCells.FullRowSelect = True
            lstCells.Columns.Add("ページ", 200)
            lstCells.Columns.Add("セル", 80)
            lstCells.Columns.Add("値", 600)
            Controls.Add(lstCells)
        End Sub

        ' Showing a document enables the viewer, so its list can be scrolled.
        Public Property Document As ReportDocument
            Get
                Return objDocument
            End Get
            Set(value As ReportDocument)
                objDocument = value
                lstCells.Items.Clear()
                If value Is Nothing Then Return
                For Each p As ReportPage In value.Pages
                    For Each c As ReportCell In p.Cells
                        Dim strValue As String = If(c.Value Is Nothing, "", c.Value.ToString)
                        For Each s As ShapeType In c.Drawing.Shapes
                            strValue = (strValue & " [" & s.ToString & "]").Trim
                        Next
                        lstCells.Items.Add(New ListViewItem({p.SheetName, c.Address, strValue}))
                    Next
                Next
                Enabled = True
            End Set
        End Property

        Public Sub Clear()
            Document = Nothing
        End Sub

        Public Sub SetPrinter(ByVal blnDialog As Boolean, ByVal strPrinter As String)
            PrinterName = strPrinter
        End Sub
    End Class

End Namespace
