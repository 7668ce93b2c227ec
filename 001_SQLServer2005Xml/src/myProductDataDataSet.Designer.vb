'''<summary>
'''Represents the product data that Form1 shows and myProductInfoTableAdapter fills and saves.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class myProductDataDataSet
    Inherits Global.System.Data.DataSet
    
    Private tablemyProductInfo As myProductInfoDataTable
    
    Public Sub New()
        MyBase.New
        Me.DataSetName = "myProductDataDataSet"
        Me.tablemyProductInfo = New myProductInfoDataTable()
        MyBase.Tables.Add(Me.tablemyProductInfo)
    End Sub
    
    Public ReadOnly Property myProductInfo() As myProductInfoDataTable
        Get
            Return Me.tablemyProductInfo
        End Get
    End Property
    
    '''<summary>
    '''Represents the table dbo.myProductInfo: every column NOT NULL, 品番 the key.
    '''</summary>
    Partial Public Class myProductInfoDataTable
        Inherits Global.System.Data.DataTable
        
        Public Sub New()
            MyBase.New("myProductInfo")
            Me.Columns.Add("品番", GetType(String)).AllowDBNull = false
            Me.Columns.Add("品名", GetType(String)).AllowDBNull = false
            Me.Columns.Add("単価", GetType(Integer)).AllowDBNull = false
            Me.Columns.Add("仕入先", GetType(String)).AllowDBNull = false
            Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.Columns("品番")}
        End Sub
    End Class
End Class
