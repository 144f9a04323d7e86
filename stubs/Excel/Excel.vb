' Stand-in for Excel automation (the Microsoft.Office.Interop.Excel primary interop assembly and the
' Microsoft.Office.Core enums it uses), with only what the program calls. Workbooks (.xls and .xlsx)
' are read through NPOI; rows and columns are 1-based as in Excel. Nothing is ever written back.
Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports NPOI.SS.UserModel

Namespace Microsoft.Office.Core
    Public Enum MsoShapeType
        msoAutoShape = 1
        msoPicture = 13
    End Enum

    Public Enum MsoTriState
        msoTrue = -1
        msoFalse = 0
    End Enum
End Namespace

Namespace Microsoft.Office.Interop.Excel
    ''' <summary>Excel itself. Quit has nothing to end: no process is started.</summary>
    Public Class Application
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        ''' <summary>Reads the whole file into memory, so the file stays free while it is open.</summary>
        Public Function Open(Filename As String) As Workbook
            Using akış As New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Return New Workbook(WorkbookFactory.Create(akış))
            End Using
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly Kitap As IWorkbook

        Friend Sub New(kitap As IWorkbook)
            Me.Kitap = kitap
        End Sub

        ''' <summary>Every sheet NPOI reads is a worksheet, so Sheets and Worksheets are the same.</summary>
        Public ReadOnly Property Sheets As Sheets
            Get
                Return New Sheets(Kitap)
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return New Sheets(Kitap)
            End Get
        End Property

        Public Sub Close(Optional SaveChanges As Object = Nothing)
            Kitap.Close()
        End Sub
    End Class

    Public Class Sheets
        Implements IEnumerable

        Private ReadOnly Kitap As IWorkbook

        Friend Sub New(kitap As IWorkbook)
            Me.Kitap = kitap
        End Sub

        ''' <summary>A sheet by its 1-based position or by its name (case ignored), as Excel finds it.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Worksheet
            Get
                Dim sıra As Integer = If(TypeOf Index Is String, Kitap.GetSheetIndex(CStr(Index)), CInt(Index) - 1)
                If sıra < 0 OrElse sıra >= Kitap.NumberOfSheets Then Throw New System.Runtime.InteropServices.COMException("Invalid index.", &H8002000B)
                Return New Worksheet(Kitap.GetSheetAt(sıra))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return Kitap.NumberOfSheets
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Dim liste As New List(Of Worksheet)
            For i As Integer = 1 To Count
                liste.Add(Item(i))
            Next
            Return liste.GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Private ReadOnly Sayfa As ISheet

        Friend Sub New(sayfa As ISheet)
            Me.Sayfa = sayfa
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Sayfa.SheetName
            End Get
        End Property

        Public ReadOnly Property Cells(RowIndex As Integer, ColumnIndex As Integer) As Range
            Get
                Return New Range(Sayfa, RowIndex, ColumnIndex, 1, 1)
            End Get
        End Property

        ''' <summary>From the first to the last row and column that hold a cell; A1 on an empty sheet.</summary>
        Public ReadOnly Property UsedRange As Range
            Get
                Dim ilkSütun As Integer = Integer.MaxValue, sonSütun As Integer = -1
                For r As Integer = Sayfa.FirstRowNum To Sayfa.LastRowNum
                    Dim satır As IRow = Sayfa.GetRow(r)
                    If satır IsNot Nothing AndAlso satır.LastCellNum > 0 Then
                        ilkSütun = Math.Min(ilkSütun, satır.FirstCellNum)
                        sonSütun = Math.Max(sonSütun, satır.LastCellNum - 1)
                    End If
                Next
                If sonSütun < 0 Then Return New Range(Sayfa, 1, 1, 1, 1)
                Return New Range(Sayfa, Sayfa.FirstRowNum + 1, ilkSütun + 1, Sayfa.LastRowNum - Sayfa.FirstRowNum + 1, sonSütun - ilkSütun + 1)
            End Get
        End Property

        ''' <summary>The drawing's top-level shapes in their stacking order.</summary>
        Public ReadOnly Property Shapes As IEnumerable(Of Shape)
            Get
                Dim liste As New List(Of Shape)
                Dim çizim As Object = Sayfa.DrawingPatriarch
                If çizim IsNot Nothing Then
                    For Each şekil As Object In çizim.GetShapes()
                        liste.Add(New Shape(Sayfa, şekil))
                    Next
                End If
                Return liste
            End Get
        End Property
    End Class

    ''' <summary>A block of cells. Value and Value2 are those of its top-left cell.</summary>
    Public Class Range
        Private ReadOnly Sayfa As ISheet
        Private ReadOnly SatırSayısı, SütunSayısı As Integer
        Private ReadOnly Sayılan As Char ' "h" cells, "r" rows, "c" columns: what Count counts

        Friend Sub New(sayfa As ISheet, satır As Integer, sütun As Integer, satırSayısı As Integer, sütunSayısı As Integer, Optional sayılan As Char = "h"c)
            Me.Sayfa = sayfa
            Row = satır
            Column = sütun
            Me.SatırSayısı = satırSayısı
            Me.SütunSayısı = sütunSayısı
            Me.Sayılan = sayılan
        End Sub

        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer

        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Sayfa, Row, Column, SatırSayısı, SütunSayısı, "r"c)
            End Get
        End Property

        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Sayfa, Row, Column, SatırSayısı, SütunSayısı, "c"c)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return If(Sayılan = "r"c, SatırSayısı, If(Sayılan = "c"c, SütunSayısı, SatırSayısı * SütunSayısı))
            End Get
        End Property

        ''' <summary>Nothing when empty, else the text, Double, Boolean, or Date for a date-formatted number.</summary>
        Public ReadOnly Property Value As Object
            Get
                Return Değer(True)
            End Get
        End Property

        ''' <summary>Value with dates left as their serial numbers.</summary>
        Public ReadOnly Property Value2 As Object
            Get
                Return Değer(False)
            End Get
        End Property

        Private Function Değer(tarihOlarak As Boolean) As Object
            Dim satır As IRow = Sayfa.GetRow(Row - 1)
            Dim hücre As ICell = If(satır Is Nothing, Nothing, satır.GetCell(Column - 1))
            If hücre Is Nothing Then Return Nothing
            Dim tür As CellType = hücre.CellType
            If tür = CellType.Formula Then tür = hücre.CachedFormulaResultType
            Select Case tür
                Case CellType.String
                    Return hücre.StringCellValue
                Case CellType.Numeric
                    If tarihOlarak AndAlso DateUtil.IsCellDateFormatted(hücre) Then Return DateUtil.GetJavaDate(hücre.NumericCellValue)
                    Return hücre.NumericCellValue
                Case CellType.Boolean
                    Return hücre.BooleanCellValue
                Case CellType.Error
                    Return &H800A07D0 + hücre.ErrorCellValue ' Excel's CVErr: xlErrDiv0 is 2007, NPOI's code 7
            End Select
            Return Nothing
        End Function
    End Class

    Public Class Shape
        Private ReadOnly Sayfa As ISheet
        Private ReadOnly Şekil As Object

        Friend Sub New(sayfa As ISheet, şekil As Object)
            Me.Sayfa = sayfa
            Me.Şekil = şekil
        End Sub

        Public ReadOnly Property Type As Core.MsoShapeType
            Get
                Return If(TypeOf Şekil Is IPicture, Core.MsoShapeType.msoPicture, Core.MsoShapeType.msoAutoShape)
            End Get
        End Property

        ''' <summary>The cell the shape's top-left corner is anchored in.</summary>
        Public ReadOnly Property TopLeftCell As Range
            Get
                Dim çapa As IClientAnchor = DirectCast(Şekil, IPicture).ClientAnchor
                Return New Range(Sayfa, çapa.Row1 + 1, çapa.Col1 + 1, 1, 1)
            End Get
        End Property

        ''' <summary>The border. The picture put on the clipboard never carries one.</summary>
        Public ReadOnly Property Line As New LineFormat

        ''' <summary>Puts a picture on the clipboard as an Image, as Excel's Copy does.</summary>
        Public Sub Copy()
            ' Mono's X11 clipboard throws away what comes back under the Bitmap format (atom BITMAP)
            ' but hands back a custom format's object whole, so off Windows Bitmap gets a custom atom.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                GetType(DataFormats.Format).GetField("id", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(DataFormats.GetFormat(DataFormats.Bitmap), DataFormats.GetFormat("SerializedBitmap").Id)
            End If
            Dim veri As Byte() = DirectCast(Şekil, IPicture).PictureData.Data
            Using akış As New MemoryStream(veri), resim As Image = Image.FromStream(akış)
                Clipboard.SetImage(New Bitmap(resim))
            End Using
        End Sub
    End Class

    Public Class LineFormat
        Public Property Visible As Core.MsoTriState = Core.MsoTriState.msoTrue
    End Class
End Namespace
