' Stand-in for Excel, the host program that 报表打印 and 打印注册证 drive through automation: a
' class with the ProgId Excel.Application, which CreateObject makes, and only the members that the
' program calls. It does not read the workbook; what the code puts on a sheet is kept, and
' PrintOut and PrintPreview write that page as plain text to standard output.
Imports System.Runtime.InteropServices
Imports 运动员注册

Namespace Global.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Public Property Visible As Boolean
        Public Property DisplayAlerts As Boolean = True
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        ' As in Excel, a workbook that is not there can't be opened; the name is matched as
        ' Windows matches it.
        Public Function Open(ByVal Name As String) As Workbook
            If Not IO.File.Exists(RealPath(Name)) Then Throw New COMException("找不到 " & Name)
            Return New Workbook
        End Function
    End Class

    Public Enum XlRunAutoMacro
        xlAutoClose = 2
    End Enum

    Public Class Workbook
        Private ReadOnly Sheets As New Dictionary(Of String, Worksheet)

        Public ReadOnly Property Worksheets(ByVal Name As String) As Worksheet
            Get
                If Not Sheets.ContainsKey(Name) Then Sheets(Name) = New Worksheet(Name)
                Return Sheets(Name)
            End Get
        End Property

        Public Sub RunAutoMacros(ByVal Which As XlRunAutoMacro)
        End Sub

        Public Sub Close()
        End Sub
    End Class

    Public Class Range
        Public Property Value As Object
    End Class

    Public Class Shape
        Public Property Name As String
        Public Property File As String
        Public Property Top As Single
        Public Property Left As Single
        Public Property Height As Single
        Public Property Width As Single
        Public Property LockAspectRatio As Microsoft.Office.Core.MsoTriState
    End Class

    Public Class Shapes
        Friend ReadOnly List As New List(Of Shape)

        Public Function Item(ByVal Name As String) As Shape
            Dim Found As Shape = List.Find(Function(S) String.Equals(S.Name, Name, StringComparison.OrdinalIgnoreCase))
            If Found Is Nothing Then Throw New ArgumentException("没有图形 " & Name)
            Return Found
        End Function
    End Class

    Public Class Pictures
        Private ReadOnly Shapes As Shapes

        Friend Sub New(ByVal Shapes As Shapes)
            Me.Shapes = Shapes
        End Sub

        ' Inserted pictures are named Picture 1, Picture 2… in order.
        Public Function Insert(ByVal File As String) As Shape
            Dim Path As String = RealPath(File)
            If Not IO.File.Exists(Path) Then Throw New COMException("找不到 " & File)
            Dim Picture As New Shape With {.Name = "Picture " & (Shapes.List.Count + 1), .File = Path}
            Using Image As Drawing.Image = Drawing.Image.FromFile(Path)
                Picture.Width = Image.Width
                Picture.Height = Image.Height
            End Using
            Shapes.List.Add(Picture)
            Return Picture
        End Function
    End Class

    Public Class Worksheet
        Private ReadOnly Name As String
        Private ReadOnly Filled As New SortedDictionary(Of Long, Range)
        Public ReadOnly Property Shapes As New Shapes
        Public ReadOnly Property Pictures As Pictures

        Friend Sub New(ByVal Name As String)
            Me.Name = Name
            Pictures = New Pictures(Shapes)
        End Sub

        Public ReadOnly Property Cells(ByVal Row As Integer, ByVal Column As Integer) As Range
            Get
                Dim Key As Long = CLng(Row) * 1000 + Column
                If Not Filled.ContainsKey(Key) Then Filled(Key) = New Range
                Return Filled(Key)
            End Get
        End Property

        Public Sub PrintOut()
            Console.Write(Page("打印"))
        End Sub

        Public Sub PrintPreview()
            Console.Write(Page("打印预览"))
        End Sub

        ' The page as text: each filled cell by row and column, then each picture.
        Friend Function Page(ByVal Kind As String) As String
            Dim Text As New Text.StringBuilder
            Text.AppendLine("==== " & Kind & "：" & Name & " ====")
            For Each Cell As KeyValuePair(Of Long, Range) In Filled
                If Cell.Value.Value IsNot Nothing AndAlso Cell.Value.Value.ToString <> "" Then
                    Text.AppendLine("R" & Cell.Key \ 1000 & "C" & Cell.Key Mod 1000 & ": " & Cell.Value.Value.ToString)
                End If
            Next
            For Each Picture As Shape In Shapes.List
                Text.AppendLine(Picture.Name & ": " & Picture.File & " top=" & Picture.Top & " left=" & Picture.Left & " height=" & Picture.Height & " width=" & Picture.Width)
            Next
            Return Text.ToString
        End Function
    End Class

End Namespace

Namespace Global.Microsoft.Office.Core
    Public Enum MsoTriState
        msoFalse = 0
    End Enum
End Namespace
