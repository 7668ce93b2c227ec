''' <summary>
''' Tests the feet-and-inches adder through Form1's named text boxes and button, and checks
''' FeetInches's text for a value below zero.
''' </summary>
Public Class Form1Tests

    <Fact>
    Public Sub AddCarriesWholeInchesIntoFeet()
        Using form As New Form1()
            form.Show()
            form.Controls("txtFeet1").Text = "5"
            ' 5 ft 14.5 in plus 3 ft 11 in is 8 ft 25.5 in. The 24 whole inches carry as 2 ft,
            ' giving 10 ft 1.5 in.
            form.Controls("txtInches1").Text = "14.5"
            form.Controls("txtFeet2").Text = "3"
            form.Controls("txtInches2").Text = "11"
            CType(form.Controls("btnAdd"), Button).PerformClick()
            Assert.Equal("10フィート1.5インチ", form.Controls("txtAnswer").Text)
            ' An empty box gets a message, which the timer closes, and no sum.
            form.Controls("txtInches2").Text = ""
            Dim closed As Integer = 0
            ' The click blocks while the message is up. Every 200 ms the timer closes each other
            ' open form and counts it.
            Using closer As New Timer() With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToList()
                                                dialog.Close()
                                                closed += 1
                                            Next
                                        End Sub
                closer.Start()
                CType(form.Controls("btnAdd"), Button).PerformClick()
            End Using
            Assert.Equal(1, closed)
            ' The answer is left over from the last good sum.
            Assert.Equal("10フィート1.5インチ", form.Controls("txtAnswer").Text)
        End Using
    End Sub

    <Fact>
    Public Sub NegativeInchesKeepTheirSign()
        ' -13 inches gives -1 foot and -1 inch, with both parts negative.
        Assert.Equal("-1フィート-1インチ", New Form1.FeetInches(0, -13).ToString())
    End Sub

End Class
