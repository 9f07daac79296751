Imports System.IO
Imports System.Text

''' <summary>The TDS tokens of one reply of the SQL Server stand-in, in the order written.</summary>
Public Class Tokens
    Private ReadOnly Buffer As New MemoryStream
    Private ReadOnly Writer As New BinaryWriter(Buffer, Encoding.Unicode)

    Public Function ToArray() As Byte()
        Writer.Flush()
        Return Buffer.ToArray()
    End Function

    ''' <summary>A string with a one-byte (B_VARCHAR) or two-byte (US_VARCHAR) count of characters.</summary>
    Private Sub Text(ByVal value As String, Optional ByVal wide As Boolean = False)
        If wide Then Writer.Write(CUShort(value.Length)) Else Writer.Write(CByte(value.Length))
        Writer.Write(Encoding.Unicode.GetBytes(value))
    End Sub

    ''' <summary>Writes a token whose body starts with its two-byte length.</summary>
    Private Sub Token(ByVal type As Byte, ByVal body As Action)
        Writer.Write(type)
        Dim lengthAt = Buffer.Position
        Writer.Write(CUShort(0))
        body()
        Writer.Flush()
        Dim length = Buffer.Position - lengthAt - 2
        Buffer.Position = lengthAt
        Writer.Write(CUShort(length))
        Writer.Flush()
        Buffer.Position = Buffer.Length
    End Sub

    Public Sub [Error](ByVal number As Integer, ByVal severity As Byte, ByVal message As String)
        Token(&HAA, Sub()
                        Writer.Write(number)
                        Writer.Write(CByte(1))
                        Writer.Write(severity)
                        Text(message, True)
                        Text("localhost")
                        Text("")
                        Writer.Write(1)
                    End Sub)
    End Sub

    Public Sub EnvChange(ByVal type As Byte, ByVal newValue As String, ByVal oldValue As String)
        Token(&HE3, Sub()
                        Writer.Write(type)
                        Text(newValue)
                        Text(oldValue)
                    End Sub)
    End Sub

    Public Sub EnvChangeCollation(ByVal collation As Byte())
        Token(&HE3, Sub()
                        Writer.Write(CByte(7))
                        Writer.Write(CByte(collation.Length))
                        Writer.Write(collation)
                        Writer.Write(CByte(0))
                    End Sub)
    End Sub

    Public Sub LoginAck(ByVal tdsVersion As Byte())
        Token(&HAD, Sub()
                        Writer.Write(CByte(1))
                        Writer.Write(tdsVersion)
                        Text("Microsoft SQL Server")
                        Writer.Write(New Byte() {15, 0, 7, &HD0})
                    End Sub)
    End Sub

    ''' <summary>DONE (FD), DONEPROC (FE) or DONEINPROC (FF).</summary>
    Public Sub Done(ByVal type As Byte, ByVal status As UShort, ByVal count As Long)
        Writer.Write(type)
        Writer.Write(status)
        Writer.Write(CUShort(&HC1))
        Writer.Write(count)
    End Sub

    Public Sub ReturnStatus(ByVal value As Integer)
        Writer.Write(CByte(&H79))
        Writer.Write(value)
    End Sub

    ''' <summary>
    ''' The column metadata and the rows of a table: text as NVARCHAR, whole numbers as INT,
    ''' decimals as DECIMAL with the largest scale found, dates as DATETIME.
    ''' </summary>
    Public Sub Rows(ByVal table As DataTable, ByVal collation As Byte())
        Dim scales = table.Columns.Cast(Of DataColumn)().Select(
            Function(c) If(c.DataType Is GetType(Decimal), table.Rows.Cast(Of DataRow)().Where(Function(r) Not r.IsNull(c)).Select(Function(r) (Decimal.GetBits(CDec(r(c)))(3) >> 16) And &HFF).DefaultIfEmpty(0).Max(), 0)).ToArray()
        Writer.Write(CByte(&H81))
        Writer.Write(CUShort(table.Columns.Count))
        For Each column As DataColumn In table.Columns
            Writer.Write(0)
            ' Every column goes out with user type 0 and flags 1, meaning nullable, whatever the
            ' DataTable column allows; SQL Server sets the nullable flag from the column's
            ' definition.
            Writer.Write(CUShort(1))
            Select Case column.DataType
                Case GetType(Integer)
                    Writer.Write(New Byte() {&H26, 4})
                Case GetType(Decimal)
                    ' Decimal columns always claim precision 38, where SQL Server reports the
                    ' column's declared precision.
                    Writer.Write(New Byte() {&H6A, 17, 38, CByte(scales(column.Ordinal))})
                Case GetType(Date)
                    Writer.Write(New Byte() {&H6F, 8})
                Case Else
                    Writer.Write(CByte(&HE7))
                    Writer.Write(CUShort(8000))
                    Writer.Write(collation)
            End Select
            Text(column.ColumnName)
        Next
        For Each row As DataRow In table.Rows
            Writer.Write(CByte(&HD1))
            For Each column As DataColumn In table.Columns
                Dim value = row(column)
                Select Case column.DataType
                    Case GetType(Integer)
                        If row.IsNull(column) Then Writer.Write(CByte(0)) Else Writer.Write(CByte(4)) : Writer.Write(CInt(value))
                    Case GetType(Decimal)
                        If row.IsNull(column) Then
                            Writer.Write(CByte(0))
                        Else
                            Dim scaled = Decimal.Truncate(Math.Abs(CDec(value)) * CDec(Math.Pow(10, scales(column.Ordinal))))
                            Dim bits = Decimal.GetBits(scaled)
                            Writer.Write(CByte(17))
                            Writer.Write(CByte(If(CDec(value) < 0, 0, 1)))
                            Writer.Write(bits(0)) : Writer.Write(bits(1)) : Writer.Write(bits(2)) : Writer.Write(0)
                        End If
                    Case GetType(Date)
                        If row.IsNull(column) Then
                            Writer.Write(CByte(0))
                        Else
                            Dim moment = CDate(value)
                            Writer.Write(CByte(8))
                            Writer.Write(CInt((moment.Date - New Date(1900, 1, 1)).TotalDays))
                            Writer.Write(CUInt(Math.Round(moment.TimeOfDay.TotalMilliseconds * 3 / 10)))
                        End If
                    Case Else
                        If row.IsNull(column) Then
                            Writer.Write(UShort.MaxValue)
                        Else
                            Dim bytes = Encoding.Unicode.GetBytes(CStr(value))
                            Writer.Write(CUShort(bytes.Length))
                            Writer.Write(bytes)
                        End If
                End Select
            Next
        Next
    End Sub
End Class
