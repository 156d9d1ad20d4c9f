''' <summary>
''' Data of the pocket card: one row with the sixteen quick commands, the free-call command and
''' the password line.
''' </summary>
<System.ComponentModel.DesignerCategory("code")> _
Partial Public Class dsSMSfast
    Inherits System.Data.DataSet

    Private tableDataTable1 As DataTable1DataTable

    ''' <summary>
    ''' Creates the one table and registers it in Tables, where DataTable1 returns the same
    ''' instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.DataSetName = "dsSMSfast"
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
            ' i runs from 0 to 15 inclusive, giving the sixteen columns Fast0 to Fast15 at
            ' positions 0 to 15.
            For i As Integer = 0 To 15
                Me.Columns.Add("Fast" & i, GetType(String))
            Next
            ' CostoZero and Password follow the Fast columns, at positions 16 and 17.
            Me.Columns.Add("CostoZero", GetType(String))
            Me.Columns.Add("Password", GetType(String))
        End Sub

        Public Function AddDataTable1Row(ByVal Fast0 As String, ByVal Fast1 As String, ByVal Fast2 As String, ByVal Fast3 As String, ByVal Fast4 As String, ByVal Fast5 As String, ByVal Fast6 As String, ByVal Fast7 As String, ByVal Fast8 As String, ByVal Fast9 As String, ByVal Fast10 As String, ByVal Fast11 As String, ByVal Fast12 As String, ByVal Fast13 As String, ByVal Fast14 As String, ByVal Fast15 As String, ByVal CostoZero As String, ByVal Password As String) As System.Data.DataRow
            ' Rows.Add matches values to columns by position. The eighteen arguments must stay in
            ' the order Fast0 to Fast15, then CostoZero, then Password, or values land in the
            ' wrong column.
            Return Me.Rows.Add(Fast0, Fast1, Fast2, Fast3, Fast4, Fast5, Fast6, Fast7, Fast8, Fast9, Fast10, Fast11, Fast12, Fast13, Fast14, Fast15, CostoZero, Password)
        End Function
    End Class
End Class
