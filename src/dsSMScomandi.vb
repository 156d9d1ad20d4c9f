''' <summary>
''' Data of the SMS command report: one row a command, with the report's title in every row.
''' </summary>
<System.ComponentModel.DesignerCategory("code")> _
Partial Public Class dsSMScomandi
    Inherits System.Data.DataSet

    Private tableDataTable1 As DataTable1DataTable

    ''' <summary>
    ''' Builds the one table and adds it to Tables, so DataTable1 and Tables("DataTable1") are the
    ''' same object.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsSMScomandi"
        Me.tableDataTable1 = New DataTable1DataTable()
        Me.Tables.Add(Me.tableDataTable1)
    End Sub

    Public ReadOnly Property DataTable1() As DataTable1DataTable
        Get
            Return Me.tableDataTable1
        End Get
    End Property

    Partial Public Class DataTable1DataTable
        Inherits System.Data.DataTable

        Public Sub New()
            MyBase.New("DataTable1")
            ' Five string columns, whose order is the order in which AddDataTable1Row passes its
            ' values.
            For Each c As String In New String() {"Comando", "Parametri", "Descrizione", "Titolo", "Esempio"}
                Me.Columns.Add(c, GetType(String))
            Next
        End Sub

        Public Function AddDataTable1Row(ByVal Comando As String, ByVal Parametri As String, ByVal Descrizione As String, ByVal Titolo As String, ByVal Esempio As String) As System.Data.DataRow
            ' Rows.Add fills the columns by position, so the arguments must keep the order of the
            ' columns above. It returns the new row.
            Return Me.Rows.Add(Comando, Parametri, Descrizione, Titolo, Esempio)
        End Function
    End Class
End Class
