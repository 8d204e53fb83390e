''' <summary>
''' The calculations and reverse searches through the Controller, as the form drives them.
''' </summary>
Public Class ControllerTests

	''' <summary>
	''' Values for 35 %rh, 23 °C and 1013.25 hPa worked out by hand from the formulas: Ew by the
	''' Marolz fit, e = 0.35 Ew, r = 621.97 e / (p − e), h = 1.006 t + r (2501 + 1.86 t) / 1000,
	''' the dew and frost points where Ew and Ei (Sonntag) equal e, and the wet bulb where
	''' Ew(Tw) − 0.00066 (1 + 0.00115 Tw) p (t − Tw) = e.
	''' </summary>
	<Fact>
	Public Sub DefaultStateShowsHandWorkedValues()
		Dim c As New Controller()

		AssertShown(35, c.Humidity)
		AssertShown(23, c.Temperature)
		AssertShown(1013.25, c.Pressure)
		AssertShown(13.98, c.Wetbulb)
		AssertShown(9.02, c.PsychrDifference)
		AssertShown(6.733, c.Dewpoint)
		AssertShown(5.887, c.Frostpoint)
		AssertShown(7.19, c.VaporConcentrationDv)
		AssertShown(6.056, c.SpecificHumidityQ)
		AssertShown(6.092, c.MixingRatioR)
		AssertShown(9.829, c.PartialPressureE)
		AssertShown(28.083, c.SaturationPressureEw)
		AssertShown(20.542, c.SaturationConcentrationDvs)
		AssertShown(38.636, c.Enthalpy)
		AssertShown(9795.435, c.VolumeMixingRatio)
		AssertShown(0, c.Elevation)
	End Sub

	''' <summary>
	''' Each editable quantity: the humidity, temperature or pressure behind it is searched, and the
	''' quantity then shows the value entered.
	''' </summary>
	<Theory>
	<InlineData("Wetbulb", 15)>
	<InlineData("Dewpoint", 10)>
	<InlineData("Frostpoint", 10)>
	<InlineData("VaporConcentrationDv", 10)>
	<InlineData("PartialPressureE", 20)>
	<InlineData("SpecificHumidityQ", 10)>
	<InlineData("MixingRatioR", 10)>
	<InlineData("VolumeMixingRatio", 20000)>
	<InlineData("Enthalpy", 50)>
	<InlineData("SaturationPressureEw", 50)>
	<InlineData("SaturationConcentrationDvs", 30)>
	<InlineData("Elevation", 1000)>
	Public Sub EnteredQuantityIsSolvedAndShown(ByVal parameter As String, ByVal value As Single)
		Dim c As New Controller()

		c.Update(value, parameter)

		AssertShown(value, CallByName(c, parameter, CallType.Get))
	End Sub

	''' <summary>
	''' Below 28.08 hPa the partial pressure reaches the total pressure before 100 %rh, and the
	''' search for a mixing ratio stops short of that humidity.
	''' </summary>
	<Fact>
	Public Sub MixingRatioIsSearchedBelowTheHumidityWherePartialPressureReachesTotalPressure()
		Dim c As New Controller()
		c.Update(20, "Pressure")

		c.Update(10000, "MixingRatioR")

		AssertShown(10000, c.MixingRatioR)
		Assert.InRange(Single.Parse(c.Humidity), 60, 71.2)
		Assert.Throws(Of ArgumentOutOfRangeException)(Sub() c.Update(1.0E+10, "MixingRatioR"))
	End Sub

	<Theory>
	<InlineData("Humidity", 101)>
	<InlineData("Dewpoint", 24)>
	<InlineData("Frostpoint", 20)>
	<InlineData("PartialPressureE", 29)>
	<InlineData("Enthalpy", 20)>
	<InlineData("SaturationConcentrationDvs", 100000)>
	<InlineData("Elevation", 11000)>
	Public Sub ValueOutOfRangeIsRefused(ByVal parameter As String, ByVal value As Single)
		Dim c As New Controller()

		Assert.Throws(Of ArgumentOutOfRangeException)(Sub() c.Update(value, parameter))
		AssertShown(35, c.Humidity)
	End Sub

	''' <summary>
	''' A typed value is read in the unit shown and range-checked in metric.
	''' </summary>
	<Fact>
	Public Sub TemperatureTypedInFahrenheitLandsInCelsius()
		Dim c As New Controller()
		c.TempUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English

		c.Update(212, "Temperature")
		Assert.Throws(Of ArgumentOutOfRangeException)(Sub() c.Update(600, "Temperature"))

		c.TempUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
		AssertShown(100, c.Temperature)
	End Sub

	Private Shared Sub AssertShown(ByVal expected As Double, ByVal shown As String)
		Assert.InRange(Double.Parse(shown), expected - 0.006, expected + 0.006)
	End Sub

End Class
