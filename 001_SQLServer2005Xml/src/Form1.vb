' This form edits the myProductInfo table through a grid bound to MyProductDataDataSet, which the
' table adapter fills on load and writes back on save. Button1 saves first, then writes each
' committed grid row as a 商品 element to data\productData.xml and shows the file's text in
' TextBox1. Deleting a row asks for confirmation and then runs the same save and export, so the
' database, the file and the text box follow the grid.
Imports System.IO
Imports System.Xml
Imports System.Text
Public Class Form1
    'データの保存
    Private Sub MyProductInfoBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyProductInfoBindingNavigatorSaveItem.Click
        Me.Validate()
        Try
            Me.MyProductInfoBindingSource.EndEdit()
        Catch ex As NoNullAllowedException
            ' A row from 新規追加 with empty fields stays out of the table, as in the grid.
            MessageBox.Show("各フィールドの未入力は許可されません。")
        End Try
        ' Update runs after the Try, whether or not EndEdit succeeded, and sends added, changed
        ' and deleted rows to the database.
        Me.MyProductInfoTableAdapter.Update(Me.MyProductDataDataSet.myProductInfo)

    End Sub
    'ロード時にデータを読み込む
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.MyProductInfoTableAdapter.Fill(Me.MyProductDataDataSet.myProductInfo)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'プロジェクトのディレクトリパスを取得
        Dim curDir As String = System.IO.Path.GetDirectoryName(Application.StartupPath)
        ' Saves as データの保存 does, so that an edit still open in the grid reaches the database too.
        MyProductInfoBindingNavigatorSaveItem_Click(Nothing, Nothing)
        Dim myUpdateTable As New myProductDataDataSetTableAdapters.myProductInfoTableAdapter()
        myUpdateTable.Update(Me.MyProductDataDataSet.myProductInfo)

        'Xmlデータの書き込み開始
        Using XmlWrite As New XmlTextWriter(curDir & "\data\productData.xml", System.Text.Encoding.GetEncoding("UTF-8"))
            With XmlWrite
                .Formatting = Formatting.Indented
                .Indentation = 3

                .WriteStartDocument()
                .WriteStartElement("商品情報")
                ' Rows includes the grid's blank new-row entry; with 3 saved rows Count is 4, and
                ' the IsNew check below skips x = 3.
                For x As Integer = 0 To Me.MyProductInfoDataGridView.Rows.Count - 1

                    With XmlWrite
                        'レコードの取得
                        Dim myRecord As DataGridViewRow = Me.MyProductInfoDataGridView.Rows(x)
                        ' A row from 新規追加 that is not in the table yet is empty and is not written.
                        If CType(myRecord.DataBoundItem, DataRowView).IsNew Then Continue For

                        .WriteStartElement("商品")
                        .WriteStartElement("品番")
                        ' Cells are read by position, so columns 0 to 3 must stay in the order 品番,
                        ' 品名, 単価, 仕入先.
                        .WriteString(CStr(myRecord.Cells(0).Value))
                        .WriteEndElement()

                        .WriteStartElement("品名")
                        .WriteString(CStr(myRecord.Cells(1).Value))
                        .WriteEndElement()

                        .WriteStartElement("単価")
                        ' 単価 uses ToString instead of CStr, giving the value's default text form.
                        .WriteString(myRecord.Cells(2).Value.ToString())
                        .WriteEndElement()

                        .WriteStartElement("仕入先")
                        .WriteString(CStr(myRecord.Cells(3).Value))
                        .WriteEndElement()
                        ' Closes 商品; the WriteEndElement after the loop closes the root 商品情報.
                        .WriteEndElement()

                    End With
                Next
                XmlWrite.WriteEndElement()
                XmlWrite.WriteEndDocument()
                XmlWrite.Flush()
                XmlWrite.Close()
            End With
        End Using

        Dim myDoc As New Xml.XmlDocument()
        ' With no resolver, loading the file fetches no external resources.
        myDoc.XmlResolver = Nothing
        ' Keeps the writer's three-space indentation, so OuterXml shows the file as formatted
        ' text.
        myDoc.PreserveWhitespace = True
        myDoc.Load(curDir & "\data\productData.xml")
        TextBox1.Text = myDoc.OuterXml
    End Sub

    '入力エラーを抑制
    Private Sub MyProductInfoDataGridView_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles MyProductInfoDataGridView.DataError
        ' Handling this event shows this message instead of the grid's default error dialog.
        MessageBox.Show("各フィールドの未入力は許可されません。")
    End Sub

    Private Sub MyProductInfoDataGridView_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles MyProductInfoDataGridView.UserDeletedRow
        ' Runs after the row is gone, so the save inside Button1_Click writes the deletion to the
        ' database and the XML file is rewritten without it.
        Button1_Click(Nothing, Nothing)
    End Sub

    Private Sub MyProductInfoDataGridView_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles MyProductInfoDataGridView.UserDeletingRow
        ' レコードの次対象とするフィールドを選択してください。
        Dim productNumber As String = CStr(e.Row.Cells(0).Value)

        ' メッセージボックスの表示と応答の取得
        Dim res As Integer = _
            MessageBox.Show(productNumber + "のデータを削除しますか？", "削除確認", MessageBoxButtons.OKCancel)
        ' その結果に応じて処理を分岐
        Select Case res
            ' vbCancel has the same value as DialogResult.Cancel; choosing OK falls to Case Else
            ' and the delete proceeds.
            Case vbCancel
                e.Cancel = True
            Case Else
        End Select

    End Sub
End Class
