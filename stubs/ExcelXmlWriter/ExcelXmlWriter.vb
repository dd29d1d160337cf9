' Replacement for the CarlosAg.ExcelXmlWriter library, which no package source serves. It holds only
' the members the program calls (REP_GENERATE and Hotel_Report Excel export) and writes a real
' SpreadsheetML 2003 XML workbook, the format that library writes, whatever extension is chosen.
Imports System.Collections.Generic
Imports System.Xml

Namespace CarlosAg.ExcelXmlWriter

    ''' <summary>
    ''' Only String and Number exist in this stub, while the library's DataType also offers the
    ''' other SpreadsheetML cell types, such as DateTime and Boolean.
    ''' </summary>
    Public Enum DataType
        [String]
        Number
    End Enum

    Public Class Workbook
        Public ReadOnly Property Worksheets As New WorksheetCollection

        Public Sub Save(ByVal Path As String)
            Const SS As String = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim Settings As New XmlWriterSettings With {.Indent = True}
            Using W As XmlWriter = XmlWriter.Create(Path, Settings)
                W.WriteStartDocument()
                W.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                W.WriteStartElement("", "Workbook", SS)
                W.WriteAttributeString("xmlns", "ss", Nothing, SS)
                For Each Sheet As Worksheet In Worksheets
                    W.WriteStartElement("", "Worksheet", SS)
                    W.WriteAttributeString("ss", "Name", SS, If(Sheet.Name = "", "Sheet1", Sheet.Name))
                    W.WriteStartElement("", "Table", SS)
                    For Each Column As WorksheetColumn In Sheet.Table.Columns
                        W.WriteStartElement("", "Column", SS)
                        W.WriteAttributeString("ss", "Width", SS, Column.Width.ToString)
                        W.WriteEndElement()
                    Next
                    For Each Row As WorksheetRow In Sheet.Table.Rows
                        W.WriteStartElement("", "Row", SS)
                        For Each Cell As WorksheetCell In Row.Cells
                            W.WriteStartElement("", "Cell", SS)
                            W.WriteStartElement("", "Data", SS)
                            W.WriteAttributeString("ss", "Type", SS, Cell.Type.ToString)
                            W.WriteString(Cell.Data)
                            W.WriteEndElement()
                            W.WriteEndElement()
                        Next
                        W.WriteEndElement()
                    Next
                    W.WriteEndElement()
                    W.WriteEndElement()
                Next
                W.WriteEndElement()
            End Using
        End Sub
    End Class

    Public Class WorksheetCollection
        Inherits List(Of Worksheet)
        Public Overloads Function Add(ByVal Name As String) As Worksheet
            Dim Sheet As New Worksheet With {.Name = Name}
            Add(Sheet)
            Return Sheet
        End Function
    End Class

    Public Class Worksheet
        Public Name As String
        Public ReadOnly Property Table As New WorksheetTable
    End Class

    Public Class WorksheetTable
        Public ReadOnly Property Columns As New List(Of WorksheetColumn)
        Public ReadOnly Property Rows As New WorksheetRowCollection
    End Class

    Public Class WorksheetRowCollection
        Inherits List(Of WorksheetRow)
        Public Overloads Function Add() As WorksheetRow
            Dim Row As New WorksheetRow
            Add(Row)
            Return Row
        End Function
    End Class

    Public Class WorksheetColumn
        Public Width As Integer
    End Class

    Public Class WorksheetRow
        Public ReadOnly Property Cells As New List(Of WorksheetCell)
    End Class

    Public Class WorksheetCell
        Public Data As String
        Public Type As DataType
        Public Sub New(ByVal Text As String, Optional ByVal Type As DataType = DataType.String)
            Data = Text
            Me.Type = Type
        End Sub
    End Class

End Namespace
