' Stands in for Crystal Reports (CrystalDecisions.CrystalReports.Engine), which can't be had here:
' only the members JALRATIX calls. A report is an ordered list of bands, read from a plain layout
' text (a .rpt placeholder file for Load, or the text a typed report class passes); no renderer is
' rebuilt. PrintToPrinter writes the report's text as one job to the print spool (Spool.vb).
' Layout, one band per line, objects side by side separated by "|":
'   formulas name0, name1, ...     formula fields in index order
'   text <name> <text>             TextObject; {@n} in the text shows formula n
'   field <name> <Property|@n|*>   FieldObject: a data-source property, formula n, or every property
'   line <name>                    LineObject
' A band starting with "*" is a details band, printed once per data-source row; others use the first row.
Imports System.Drawing
Imports System.IO
Imports System.Reflection

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component
        Private ReadOnly _definition As New ReportDefinition
        Private ReadOnly _data As New DataDefinition
        Private ReadOnly _options As New PrintOptions
        Private ReadOnly _bands As New List(Of Band)
        Private _rows As New List(Of Object)

        Private Class Band
            Public Details As Boolean
            Public Objects As New List(Of ReportObject)
        End Class

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return _definition
            End Get
        End Property

        Public ReadOnly Property DataDefinition As DataDefinition
            Get
                Return _data
            End Get
        End Property

        Public ReadOnly Property PrintOptions As PrintOptions
            Get
                Return _options
            End Get
        End Property

        ''' <summary>
        ''' Reads the file as the plain layout text described above; Crystal Reports' Load opens a
        ''' binary .rpt report, which this stub does not understand.
        ''' </summary>
        Public Overridable Sub Load(ByVal filename As String)
            Define(File.ReadAllText(filename))
        End Sub

        Protected Sub Define(ByVal layout As String)
            _bands.Clear()
            _definition.ReportObjects.Clear()
            _data.FormulaFields.Clear()
            For Each raw As String In layout.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                Dim lineText As String = raw.Trim()
                If lineText.StartsWith("formulas ") Then
                    For Each n As String In lineText.Substring(9).Split(","c)
                        _data.FormulaFields.Add(New FormulaFieldDefinition(n.Trim()))
                    Next
                    Continue For
                End If
                Dim band As New Band With {.Details = lineText.StartsWith("*")}
                For Each part As String In lineText.TrimStart("*"c).Split("|"c)
                    Dim words() As String = part.Trim().Split(New Char() {" "c}, 3)
                    Dim source As String = If(words.Length > 2, words(2), "")
                    Dim obj As ReportObject
                    Select Case words(0)
                        Case "text" : obj = New TextObject(words(1), source)
                        Case "field" : obj = New FieldObject(words(1), source)
                        Case "line" : obj = New LineObject(words(1))
                        Case Else : Throw New FormatException("Unknown report object: " & part)
                    End Select
                    _definition.ReportObjects.Add(obj)
                    band.Objects.Add(obj)
                Next
                _bands.Add(band)
            Next
        End Sub

        ''' <summary>
        ''' Only an IEnumerable is accepted, so a DataSet or DataTable, which Crystal Reports takes,
        ''' fails the cast here.
        ''' </summary>
        Public Sub SetDataSource(ByVal dataSource As Object)
            _rows = New List(Of Object)(CType(dataSource, IEnumerable).Cast(Of Object)())
        End Sub

        ''' <summary>
        ''' collated, startPageN and endPageN are ignored here, so the whole report is always sent,
        ''' nCopies times over in one job (at least once); Crystal Reports honours the page range
        ''' and collation.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim text As String = RenderText()
            Dim job As New System.Text.StringBuilder
            For i As Integer = 1 To Math.Max(nCopies, 1)
                job.Append(text)
            Next
            Spool.Write(_options.PrinterName, System.Text.Encoding.UTF8.GetBytes(job.ToString()))
        End Sub

        Friend Function RenderText() As String
            Dim output As New System.Text.StringBuilder
            Dim first As Object = If(_rows.Count > 0, _rows(0), Nothing)
            For Each band As Band In _bands
                ' One row of cells per data row (the first row only outside details); a cell may hold several lines.
                Dim table As List(Of List(Of String())) = If(band.Details, _rows, New List(Of Object) From {first}).Select(Function(row) band.Objects.Select(Function(o) If(o.Render(Me, row), "").Replace(vbCrLf, vbLf).Split(vbLf(0))).ToList()).ToList()
                Dim used As List(Of Integer) = Enumerable.Range(0, band.Objects.Count).Where(Function(c) table.Any(Function(t) t(c).Any(Function(s) s <> ""))).ToList()
                If used.Count = 0 Then Continue For
                Dim widths As Dictionary(Of Integer, Integer) = used.ToDictionary(Function(c) c, Function(c) table.Max(Function(t) t(c).Max(Function(s) s.Length)) + 2)
                For Each cells As List(Of String()) In table
                    For r As Integer = 0 To used.Max(Function(c) cells(c).Length) - 1
                        Dim lineText As String = ""
                        For Each c As Integer In used
                            Dim cell As String = If(r < cells(c).Length, cells(c)(r), "")
                            lineText &= If(c <> used.Last(), cell.PadRight(widths(c)), cell)
                        Next
                        output.AppendLine(lineText.TrimEnd())
                    Next
                Next
            Next
            Return output.ToString()
        End Function

        Friend Function FormulaValue(ByVal index As Integer) As String
            Return Formula.Evaluate(_data.FormulaFields(index).Text)
        End Function

        Friend Shared Function FieldValue(ByVal row As Object, ByVal name As String) As String
            If row Is Nothing Then Return ""
            If name = "*" Then
                Return String.Join("  ", row.GetType().GetProperties(BindingFlags.Public Or BindingFlags.Instance).Where(Function(p) p.GetIndexParameters().Length = 0 AndAlso p.PropertyType IsNot GetType(Byte())).Select(Function(p) Convert.ToString(p.GetValue(row, Nothing))).Where(Function(v) v <> ""))
            End If
            Dim prop As PropertyInfo = row.GetType().GetProperty(name)
            If prop Is Nothing Then Return ""
            Return Convert.ToString(prop.GetValue(row, Nothing))
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Protected Sub New(ByVal layout As String)
            Define(layout)
        End Sub
    End Class

    Public Class ReportDefinition
        Private ReadOnly _objects As New ReportObjects

        Public ReadOnly Property ReportObjects As ReportObjects
            Get
                Return _objects
            End Get
        End Property
    End Class

    Public Class ReportObjects
        Private ReadOnly _items As New List(Of ReportObject)

        Default Public ReadOnly Property Item(ByVal name As String) As ReportObject
            Get
                Dim found As ReportObject = _items.FirstOrDefault(Function(o) String.Equals(o.Name, name, StringComparison.OrdinalIgnoreCase))
                If found Is Nothing Then Throw New ArgumentException("Invalid report object name: " & name)
                Return found
            End Get
        End Property

        Friend Sub Add(ByVal obj As ReportObject)
            _items.Add(obj)
        End Sub

        Friend Sub Clear()
            _items.Clear()
        End Sub
    End Class

    Public MustInherit Class ReportObject
        Private _font As Font

        Public ReadOnly Property Name As String

        Protected Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Font As Font
            Get
                ' Every object starts with Arial 9 here, not the font set in the report's design
                ' as in Crystal Reports.
                If _font Is Nothing Then _font = New Font("Arial", 9)
                Return _font
            End Get
        End Property

        Public Sub ApplyFont(ByVal font As Font)
            _font = font
        End Sub

        Friend MustOverride Function Render(ByVal report As ReportDocument, ByVal row As Object) As String
    End Class

    Public Class TextObject
        Inherits ReportObject

        Public Property Text As String

        Friend Sub New(ByVal name As String, ByVal text As String)
            MyBase.New(name)
            Me.Text = text
        End Sub

        Friend Overrides Function Render(ByVal report As ReportDocument, ByVal row As Object) As String
            Return System.Text.RegularExpressions.Regex.Replace(If(Text, ""), "\{@(\d+)\}", Function(m) report.FormulaValue(CInt(m.Groups(1).Value)))
        End Function
    End Class

    Public Class FieldObject
        Inherits ReportObject

        Private ReadOnly _source As String

        Public Property Width As Integer = 1440

        Friend Sub New(ByVal name As String, ByVal source As String)
            MyBase.New(name)
            _source = source
        End Sub

        Friend Overrides Function Render(ByVal report As ReportDocument, ByVal row As Object) As String
            ' Width only matters here when it is zero or less, which hides the field; other values
            ' leave the text layout as it is, whereas Crystal Reports sizes the field by it.
            If Width <= 0 Then Return ""
            If _source.StartsWith("@") Then Return report.FormulaValue(CInt(_source.Substring(1)))
            Return ReportDocument.FieldValue(row, _source)
        End Function
    End Class

    Public Class LineObject
        Inherits ReportObject

        Public Property Right As Integer = 4320

        Friend Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub

        Friend Overrides Function Render(ByVal report As ReportDocument, ByVal row As Object) As String
            ' Any positive Right draws the same 40 dashes here; Crystal Reports draws the line to
            ' that position.
            Return If(Right > 0, New String("-"c, 40), "")
        End Function
    End Class

    Public Class DataDefinition
        Private ReadOnly _formulas As New FormulaFieldDefinitions

        Public ReadOnly Property FormulaFields As FormulaFieldDefinitions
            Get
                Return _formulas
            End Get
        End Property
    End Class

    Public Class FormulaFieldDefinitions
        Inherits List(Of FormulaFieldDefinition)
    End Class

    Public Class FormulaFieldDefinition
        Public ReadOnly Property Name As String
        Public Property Text As String = ""

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

    ' Evaluates the string formulas the program writes: '...' literals ('' is a quote), chr(n), joined by +.
    Friend Module Formula
        ''' <summary>
        ''' Only quoted literals, chr(n) and + are understood; any other formula comes back as its
        ''' own text instead of being evaluated as Crystal Reports would.
        ''' </summary>
        Friend Function Evaluate(ByVal text As String) As String
            Dim result As New System.Text.StringBuilder
            Dim i As Integer = 0
            Dim s As String = If(text, "")
            While i < s.Length
                Dim c As Char = s(i)
                If c = "'"c OrElse c = """"c Then
                    i += 1
                    While i < s.Length
                        If s(i) = c Then
                            If i + 1 < s.Length AndAlso s(i + 1) = c Then
                                result.Append(c) : i += 2
                            Else
                                Exit While
                            End If
                        Else
                            result.Append(s(i)) : i += 1
                        End If
                    End While
                    i += 1
                ElseIf String.Compare(s, i, "chr(", 0, 4, True) = 0 Then
                    Dim close As Integer = s.IndexOf(")"c, i)
                    result.Append(ChrW(CInt(s.Substring(i + 4, close - i - 4).Trim())))
                    i = close + 1
                ElseIf c = "+"c OrElse Char.IsWhiteSpace(c) Then
                    i += 1
                Else
                    Return s
                End If
            End While
            Return result.ToString()
        End Function
    End Module

End Namespace
