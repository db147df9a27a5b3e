''' <summary>
''' Converts a value between two units of one category. Every unit is a row of tblUnits with its
''' factor and offset to the category's SI unit: SI = (value + offset) × factor. Only the
''' temperatures have an offset.
''' </summary>
Public Class frmUnitConversion

    'Define variables
    Dim strInput As String
    Dim blnInput As Boolean
    Dim dblInput As Double
    Dim dblOutput As Double
    ' Table rows of the units now in the From and To lists, in list order.
    Dim intRows As New List(Of Integer)

    ' Category, unit, factor to the category's SI unit, offset.
    Dim tblUnits(,) As Object = {
        {"Acceleration", "m/s²", 1, 0},
        {"Acceleration", "ft/s²", 0.3048, 0},
        {"Acceleration", "g", 9.80665, 0},
        {"Angles", "degree", Math.PI / 180, 0},
        {"Angles", "radian", 1, 0},
        {"Angles", "grad", Math.PI / 200, 0},
        {"Area", "m²", 1, 0},
        {"Area", "ft²", 0.09290304, 0},
        {"Area", "in²", 0.00064516, 0},
        {"Area", "acre", 4046.8564224, 0},
        {"Area", "hectare", 10000, 0},
        {"Density", "kg/m³", 1, 0},
        {"Density", "g/cm³", 1000, 0},
        {"Density", "lb/ft³", 16.018463373960138, 0},
        {"Energy", "J", 1, 0},
        {"Energy", "kJ", 1000, 0},
        {"Energy", "kWh", 3600000.0, 0},
        {"Energy", "ft·lbf", 1.3558179483314004, 0},
        {"Energy", "BTU", 1055.05585262, 0},
        {"Flow", "m³/s", 1, 0},
        {"Flow", "L/s", 0.001, 0},
        {"Flow", "ft³/s", 0.028316846592, 0},
        {"Flow", "US gal/min", 0.0000630901964, 0},
        {"Force", "N", 1, 0},
        {"Force", "kN", 1000, 0},
        {"Force", "lbf", 4.4482216152605, 0},
        {"Force", "kip", 4448.2216152605, 0},
        {"Force", "kgf", 9.80665, 0},
        {"Light", "lux", 1, 0},
        {"Light", "foot-candle", 10.763910416709722, 0},
        {"Length", "m", 1, 0},
        {"Length", "mm", 0.001, 0},
        {"Length", "km", 1000, 0},
        {"Length", "in", 0.0254, 0},
        {"Length", "ft", 0.3048, 0},
        {"Length", "yd", 0.9144, 0},
        {"Length", "mi", 1609.344, 0},
        {"Mass", "kg", 1, 0},
        {"Mass", "lb", 0.45359237, 0},
        {"Mass", "short ton", 907.18474, 0},
        {"Mass", "tonne", 1000, 0},
        {"Mass", "slug", 14.593902937206364, 0},
        {"Power", "W", 1, 0},
        {"Power", "kW", 1000, 0},
        {"Power", "hp", 745.69987158227022, 0},
        {"Power", "ft·lbf/s", 1.3558179483314004, 0},
        {"Power", "BTU/h", 0.29307107017222, 0},
        {"Pressure", "Pa", 1, 0},
        {"Pressure", "kPa", 1000, 0},
        {"Pressure", "MPa", 1000000, 0},
        {"Pressure", "psi", 6894.757293168361, 0},
        {"Pressure", "psf", 47.88025898033584, 0},
        {"Pressure", "ksi", 6894757.293168361, 0},
        {"Pressure", "bar", 100000, 0},
        {"Pressure", "atm", 101325, 0},
        {"Temperature", "°C", 1, 273.15},
        {"Temperature", "°F", 5 / 9, 459.67},
        {"Temperature", "K", 1, 0},
        {"Temperature", "°R", 5 / 9, 0},
        {"Torque", "N·m", 1, 0},
        {"Torque", "lbf·ft", 1.3558179483314004, 0},
        {"Torque", "lbf·in", 0.1129848290276167, 0},
        {"Torque", "kip·ft", 1355.8179483314004, 0},
        {"Velocity", "m/s", 1, 0},
        {"Velocity", "km/h", 1 / 3.6, 0},
        {"Velocity", "ft/s", 0.3048, 0},
        {"Velocity", "mph", 0.44704, 0},
        {"Volume", "m³", 1, 0},
        {"Volume", "L", 0.001, 0},
        {"Volume", "ft³", 0.028316846592, 0},
        {"Volume", "yd³", 0.764554857984, 0},
        {"Volume", "US gal", 0.003785411784, 0}}

    Private Sub frmUnitConversion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        For i As Integer = 0 To tblUnits.GetUpperBound(0)
            If Not lstbxCategory.Items.Contains(tblUnits(i, 0)) Then
                lstbxCategory.Items.Add(tblUnits(i, 0))
            End If
        Next
        lstbxCategory.SelectedIndex = 0
    End Sub

    Private Sub lstbxCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstbxCategory.SelectedIndexChanged
        ' Refill both unit lists with the units of the chosen category.
        intRows.Clear()
        lstbxFrom.Items.Clear()
        lstbxTo.Items.Clear()
        For i As Integer = 0 To tblUnits.GetUpperBound(0)
            If tblUnits(i, 0) = lstbxCategory.SelectedItem Then
                intRows.Add(i)
                lstbxFrom.Items.Add(tblUnits(i, 1))
                lstbxTo.Items.Add(tblUnits(i, 1))
            End If
        Next
        lstbxFrom.SelectedIndex = 0
        lstbxTo.SelectedIndex = 0
    End Sub

    Private Sub txtbxInput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbxInput.TextChanged
        strInput = txtbxInput.Text
        blnInput = Double.TryParse(strInput, dblInput)
    End Sub

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        ' If the box does not hold a number or a unit list has no selection, the result is cleared.
        If blnInput = True And lstbxFrom.SelectedIndex >= 0 And lstbxTo.SelectedIndex >= 0 Then
            Dim intFrom As Integer = intRows(lstbxFrom.SelectedIndex)
            Dim intTo As Integer = intRows(lstbxTo.SelectedIndex)
            ' To SI with the From unit, then back out with the To unit.
            Dim dblSI As Double = (dblInput + tblUnits(intFrom, 3)) * tblUnits(intFrom, 2)
            dblOutput = dblSI / tblUnits(intTo, 2) - tblUnits(intTo, 3)
            lblOutput.Text = FormatNumber(dblOutput, 2)
        Else
            lblOutput.Text = ""
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtbxInput.Text = ""
        lblOutput.Text = ""
    End Sub
End Class
