' Stands in for System.Data.OleDb.OleDbDataAdapter's Fill from an ADO recordset, which Mono does
' not implement. Compiled into the exe, where it takes precedence over System.Data's class. It fills
' from the ADODB stand-in recordset in stubs/ADODB.vb.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter

        ''' <summary>Adds every row of the recordset to dataTable; the recordset stays open where it
        ''' was.</summary>
        Public Function Fill(ByVal dataTable As DataTable, ByVal ADODBRecordSet As Object) As Integer
            Dim rs As ADODB.Recordset = CType(ADODBRecordSet, ADODB.Recordset).Clone()
            Dim cols(rs.Fields.Count - 1) As DataColumn
            For i As Integer = 0 To cols.Length - 1
                Dim f As ADODB.Field = rs.Fields(i)
                cols(i) = dataTable.Columns(f.Name)
                If cols(i) Is Nothing Then
                    cols(i) = dataTable.Columns.Add(f.Name, If(f.Type = ADODB.DataTypeEnum.adInteger, GetType(Integer), If(f.Type = ADODB.DataTypeEnum.adDouble, GetType(Double), GetType(String))))
                End If
            Next
            Dim n As Integer = 0
            Do While Not rs.EOF
                Dim row As DataRow = dataTable.NewRow()
                For i As Integer = 0 To cols.Length - 1
                    row(cols(i)) = rs.Fields(i).Value
                Next
                dataTable.Rows.Add(row)
                n += 1
                rs.MoveNext()
            Loop
            Return n
        End Function

        ''' <summary>Fills the table srcTable of dataSet (added when missing), then closes the
        ''' recordset.</summary>
        Public Function Fill(ByVal dataSet As DataSet, ByVal ADODBRecordSet As Object, ByVal srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Fill = Fill(dataSet.Tables(srcTable), ADODBRecordSet)
            ADODBRecordSet.Close()
        End Function
    End Class
End Namespace
