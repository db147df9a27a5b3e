''' <summary>
''' frmUnitConversion: SI = (value + offset) × factor with the From unit, then back with the To unit.
''' </summary>
Public Class UnitConversionTests

    ''' <summary>
    ''' Items are selected by their text, so the strings must match the list entries exactly,
    ''' including the degree signs. The category is set before the From and To units.
    ''' </summary>
    Private Function Convert(form As AlvoNo.frmUnitConversion, category As String, fromUnit As String, toUnit As String, value As String) As String
        form.lstbxCategory.SelectedItem = category
        form.lstbxFrom.SelectedItem = fromUnit
        form.lstbxTo.SelectedItem = toUnit
        form.txtbxInput.Text = value
        form.btnCalculate.PerformClick()
        Return form.lblOutput.Text
    End Function

    <Fact>
    Public Sub MilesToFeetAndBadInputClearsOutput()
        Dim form As New AlvoNo.frmUnitConversion()
        form.Show()
        ' 1609.344 m / 0.3048 m = 5280 ft
        Assert.Equal("5,280.00", Convert(form, "Length", "mi", "ft", "1"))
        ' A value that does not parse leaves the label empty, even though the previous call had
        ' filled it with 5,280.00.
        Assert.Equal("", Convert(form, "Length", "mi", "ft", "abc"))
        form.Close()
    End Sub

    <Fact>
    Public Sub CelsiusToFahrenheitUsesOffset()
        Dim form As New AlvoNo.frmUnitConversion()
        form.Show()
        ' (100 + 273.15) K / (5/9) - 459.67 = 212 °F
        Assert.Equal("212.00", Convert(form, "Temperature", "°C", "°F", "100"))
        form.Close()
    End Sub

End Class
