''' <summary>
''' Adds two lengths given in feet and inches on the form and shows the sum. The button handler
''' parses four text boxes, builds two FeetInches values, adds them with the overloaded + operator
''' and writes the result's text to the answer box. Inches are kept below twelve in magnitude.
''' </summary>
Public Class Form1

#Region " 構造体を定義する "

    Public Structure FeetInches
        ''フィートを表す整数
        Private mintFeet As Integer
        ''インチを表す実数
        Private mdblInches As Double

        ''フィートとインチから
        ''インスタンスを生成するコンストラクタ
        Public Sub New(ByVal intFeet As Integer, _
                       ByVal dblInches As Double)
            ' Whole inches past twelve carry into feet: New(1, 27.5) gives 1 + 27 \ 12 = 3 feet.
            mintFeet = intFeet + CInt(Fix(dblInches)) \ 12
            ' The remainder stays as inches: 27.5 Mod 12 = 3.5; a negative input keeps its sign.
            mdblInches = dblInches Mod 12
        End Sub

        ''文字列表現を返す
        Public Shadows Function ToString() As String
            Return mintFeet.ToString() & "フィート" & _
                    mdblInches.ToString() & "インチ"
        End Function

        ''足し算を定義する
        Public Shared Operator +(ByVal fi1 As FeetInches, _
                                 ByVal fi2 As FeetInches) _
                               As FeetInches
            ' Passing the raw sums through the constructor renormalises them: 1 ft 8 in + 2 ft 7
            ' in becomes New(3, 15), that is 4 ft 3 in.
            Dim FI As New FeetInches( _
                        fi1.mintFeet + fi2.mintFeet, _
                        fi1.mdblInches + fi2.mdblInches)
            Return FI

        End Operator

    End Structure

#End Region

#Region " メソッドを定義する "

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        ''足される数を準備する
        Dim intFeet1 As Integer
        Dim dblInches1 As Double
        ''足す数を準備する
        Dim intFeet2 As Integer
        Dim dblInches2 As Double
        ' An empty or non-numeric box is reported instead of being parsed.
        If Not (Int32.TryParse(txtFeet1.Text, intFeet1) AndAlso Double.TryParse(txtInches1.Text, dblInches1) AndAlso _
                Int32.TryParse(txtFeet2.Text, intFeet2) AndAlso Double.TryParse(txtInches2.Text, dblInches2)) Then
            MessageBox.Show("フィートには整数、インチには数値を入力してください。")
            Return
        End If
        ''足される数（インスタンス）を生成する
        Dim FI1 As New FeetInches(intFeet1, dblInches1)
        ''足す数（インスタンス）を生成する
        Dim FI2 As New FeetInches(intFeet2, dblInches2)
        ''足し算を実行する
        Dim FI3 As FeetInches = FI1 + FI2
        ''結果を表示する
        txtAnswer.Text = FI3.ToString()
    End Sub
#End Region


End Class
