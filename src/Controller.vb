''' <summary>
''' Keeps the current humidity, temperature and pressure in metric form, feeds them to a named set
''' of calculators and returns each result as a formatted string in the selected units.
''' Update(value, parameter) turns one entered quantity back into a metric input: direct inputs are
''' range-checked, and derived ones are inverted by a bisection in ReverseCalc that drives one
''' calculator through DoCalc. Because DoCalc overwrites that calculator's inputs, each entry ends
''' with the parameterless Update, which pushes the three stored inputs to all calculators and
''' recomputes them.
''' </summary>
Public Class Controller
	''' <summary>
	''' Keys must match the strings used by the properties, Update and DoCalc; an unknown key throws
	''' KeyNotFoundException from the dictionary indexer.
	''' </summary>
	Private _Calculation As Dictionary(Of String, Calculation.CalcBase)
	''' <summary>
	''' Metric inputs: humidity in %rh from 0 to 100, temperature from −100 to 300, and pressure in
	''' the unit of the 1013.25 default; only Init and Update(value, parameter) write them.
	''' </summary>
	Private _MetricHumi, _MetricTemp, _MetricPressure As Single

	Public Property TempUnitHandler As Units.Temperature
	Public Property PressureUnitHandler As Units.Pressure
	Public Property EnthalpyUnitHandler As Units.Enthalpy
	Public Property ConcByVolumeUnitHandler As Units.ConcByVolume
	Public Property ConcByWeightUnitHandler As Units.ConcByWeight
	Public Property LengthUnitHandler As Units.Length

	Public ReadOnly Property Humidity As String
		Get
			Return AutoFormat(_MetricHumi)
		End Get
	End Property
	Public ReadOnly Property Temperature As String
		Get
			Return AutoFormat(TempUnitHandler.ToDesired(_MetricTemp))
		End Get
	End Property
	Public ReadOnly Property Pressure As String
		Get
			Return AutoFormat(PressureUnitHandler.ToDesired(_MetricPressure))
		End Get
	End Property
	''' <summary>
	''' The result properties read the DesiredResult cached by the last Calc, so after a unit switch
	''' they stay in the old unit until Update runs, whereas Temperature and Pressure above convert
	''' on every read.
	''' </summary>
	Public ReadOnly Property Dewpoint As String
		Get
			Return AutoFormat(_Calculation("Dewpoint").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property Frostpoint As String
		Get
			Return AutoFormat(_Calculation("Frostpoint").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property PsychrDifference As String
		Get
			Return AutoFormat(_Calculation("PsychrDifference").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property Wetbulb As String
		Get
			Return AutoFormat(_Calculation("Wetbulb").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property Enthalpy As String
		Get
			Return AutoFormat(_Calculation("Enthalpy").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property VaporConcentrationDv As String
		Get
			Return AutoFormat(_Calculation("VaporConcentrationDv").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property SpecificHumidityQ As String
		Get
			Return AutoFormat(_Calculation("SpecificHumidityQ").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property MixingRatioR As String
		Get
			Return AutoFormat(_Calculation("MixingRatioR").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property PartialPressureE As String
		Get
			Return AutoFormat(_Calculation("PartialPressureE").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property SaturationPressureEw As String
		Get
			Return AutoFormat(_Calculation("SaturationPressureEw").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property SaturationConcentrationDvs As String
		Get
			Return AutoFormat(_Calculation("SaturationConcentrationDvs").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property VolumeMixingRatio As String
		Get
			Return AutoFormat(_Calculation("VolumeMixingRatio").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property Elevation As String
		Get
			Return AutoFormat(_Calculation("Elevation").DesiredResult)
		End Get
	End Property
	Public ReadOnly Property HumidityUnit As String
		Get
			Return "%rh"
		End Get
	End Property
	Public ReadOnly Property TemperatureUnit As String
		Get
			Return TempUnitHandler.DesiredUnit
		End Get
	End Property
	Public ReadOnly Property PressureUnit As String
		Get
			Return PressureUnitHandler.DesiredUnit
		End Get
	End Property
	Public ReadOnly Property EnthalpyUnit As String
		Get
			Return EnthalpyUnitHandler.DesiredUnit
		End Get
	End Property
	Public ReadOnly Property ConcByVolumeUnit As String
		Get
			Return ConcByVolumeUnitHandler.DesiredUnit
		End Get
	End Property
	Public ReadOnly Property ConcByWeightUnit As String
		Get
			Return ConcByWeightUnitHandler.DesiredUnit
		End Get
	End Property
	Public ReadOnly Property LengthUnit As String
		Get
			Return LengthUnitHandler.DesiredUnit
		End Get
	End Property

	''' <summary>
	''' Unit handlers are created first because each calculator receives one in its constructor, and
	''' calculators sharing a handler switch units together. VolumeMixingRatio gets its own PPM
	''' instance, which SetMetric and SetEnglish do not reach.
	''' </summary>
	Public Sub New()
		TempUnitHandler = New Units.Temperature
		PressureUnitHandler = New CalcTool.Units.Pressure
		EnthalpyUnitHandler = New Units.Enthalpy
		ConcByVolumeUnitHandler = New Units.ConcByVolume
		ConcByWeightUnitHandler = New Units.ConcByWeight
		LengthUnitHandler = New Units.Length

		_Calculation = New Dictionary(Of String, CalcTool.Calculation.CalcBase)
		_Calculation.Add("Dewpoint", New Calculation.DewPoint(TempUnitHandler))
		_Calculation.Add("Frostpoint", New Calculation.Frostpoint(TempUnitHandler))
		_Calculation.Add("Wetbulb", New Calculation.Wetbulb(TempUnitHandler))
		_Calculation.Add("PsychrDifference", New Calculation.PsychrDifference(TempUnitHandler))
		_Calculation.Add("Enthalpy", New Calculation.Enthalpy(EnthalpyUnitHandler))
		_Calculation.Add("VaporConcentrationDv", New Calculation.VaporConcentrationDv(ConcByVolumeUnitHandler))
		_Calculation.Add("SpecificHumidityQ", New Calculation.SpecificHumidityQ(ConcByWeightUnitHandler))
		_Calculation.Add("MixingRatioR", New Calculation.MixingRatioR(ConcByWeightUnitHandler))
		_Calculation.Add("PartialPressureE", New Calculation.PartialPressureE(PressureUnitHandler))
		_Calculation.Add("SaturationPressureEw", New Calculation.SaturationPressureEw(PressureUnitHandler))
		_Calculation.Add("SaturationConcentrationDvs", New Calculation.SaturationConcentrationDvs(ConcByVolumeUnitHandler))
		_Calculation.Add("VolumeMixingRatio", New Calculation.VolumeMixingRatio(New CalcTool.Units.PPM))
		_Calculation.Add("Elevation", New Calculation.Elevation(LengthUnitHandler))
		Init()
	End Sub

	Public Sub Init()
		_MetricHumi = 35
		_MetricTemp = 23
		_MetricPressure = 1013.25
		Update()
	End Sub

	''' <summary>
	''' value arrives in the display unit of parameter; each branch converts it to metric before its
	''' checks and searches, because calculators compare and return metric values. An out-of-range
	''' or unreachable value throws ArgumentOutOfRangeException before any of the three stored
	''' inputs changes.
	''' </summary>
	Public Sub Update(ByVal value As Single, ByVal parameter As String)

		Select Case parameter
			Case "Humidity"
				If value < 0 Or value > 100 Then
					Throw New System.ArgumentOutOfRangeException
				End If
				_MetricHumi = value
			Case "Temperature"
				' Conversion comes before the check, so −100 to 300 is a metric range, the same
				' bounds SpecificHumidityQ applies.
				value = TempUnitHandler.ToMetric(value)
				If value < -100 Or value > 300 Then
					Throw New System.ArgumentOutOfRangeException
				End If
				_MetricTemp = value
			Case "Pressure"
				value = PressureUnitHandler.ToMetric(value)
				If value < 0 Or value > 100000 Then
					Throw New System.ArgumentOutOfRangeException
				End If
				_MetricPressure = value
			Case "Elevation"
				value = _Calculation(parameter).Units.ToMetric(value)
				If Not _Calculation(parameter).CheckValue(value) Then
					Throw New System.ArgumentOutOfRangeException
				End If
				' ReverseCalc needs the bound with the smaller result as its first limit; here it
				' varies pressure from 1013.25 toward 230, since DoCalc sets Pressure for
				' Elevation.
				_MetricPressure = ReverseCalc(value, parameter, 1013.25, 230)

			Case "MixingRatioR", "VolumeMixingRatio", "Enthalpy", "SpecificHumidityQ"
				value = _Calculation(parameter).Units.ToMetric(value)
				If Not _Calculation(parameter).CheckValue(value) Then
					Throw New System.ArgumentOutOfRangeException
				End If
				' Finds the humidity at which the partial pressure reaches the total pressure,
				' less 0.0001, which lies just below where SpecificHumidityQ and VolumeMixingRatio
				' turn NaN. The result at that humidity is the largest reachable value, and
				' anything above it throws. If the pressure exceeds the partial pressure even at
				' 100 %rh, this search closes in on 100.
				_Calculation(parameter).Humidity = ReverseCalc(_MetricPressure, "PartialPressureE", 0, 100) - 0.0001
				_Calculation(parameter).Calc()
				If value > _Calculation(parameter).MetricResult Then
					Throw New System.ArgumentOutOfRangeException
				End If
				_MetricHumi = ReverseCalc(value, parameter, 0, _Calculation(parameter).Humidity)

			Case "SaturationPressureEw", "SaturationConcentrationDvs"
				value = _Calculation(parameter).Units.ToMetric(value)
				If Not _Calculation(parameter).CheckValue(value) Then
					Throw New System.ArgumentOutOfRangeException
				End If
				' SaturationPressureEw.CheckValue has already capped value at its result for 300,
				' the top of this search.
				_MetricTemp = ReverseCalc(value, parameter, -100, 300)
			Case Else
				value = _Calculation(parameter).Units.ToMetric(value)
				If Not _Calculation(parameter).CheckValue(value) Then
					Throw New System.ArgumentOutOfRangeException
				End If
				' Each other key, such as Dewpoint, Wetbulb or PartialPressureE, is inverted over
				' humidity 0 to 100.
				_MetricHumi = ReverseCalc(value, parameter, 0, 100)
		End Select

		' Restores every calculator to the stored inputs, since the searches above left the varied
		' input on the calculators they drove.
		Update()
	End Sub

	''' <summary>
	''' Each calculator receives the same three inputs before its Calc, which also refreshes
	''' DesiredResult in the unit currently selected.
	''' </summary>
	Public Sub Update()
		For Each obj As Calculation.CalcBase In _Calculation.Values
			obj.Humidity = _MetricHumi
			obj.Temperature = _MetricTemp
			obj.Pressure = _MetricPressure
			obj.Calc()
		Next
	End Sub

	Public Sub SetMetric()
		' Only the handlers' setting changes here; cached results change unit after the next
		' Update.
		TempUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
		EnthalpyUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
		PressureUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
		ConcByVolumeUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
		ConcByWeightUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
		LengthUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
	End Sub

	Public Sub SetEnglish()
		TempUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
		EnthalpyUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
		PressureUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
		ConcByVolumeUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
		ConcByWeightUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
		LengthUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
	End Sub

	''' <summary>
	''' Bisection on one calculator's metric result: value is the target, the limits bound the input
	''' DoCalc varies, and the result must rise from lowLimit to highLimit. Example with 0 and 100:
	''' the first probe is 50; if its result is below value, the range becomes 50 to 100 and the
	''' next probe is 75. The loop ends when two successive results are equal in Single precision;
	''' after 100 probes it returns NaN, as it also does when results are NaN, since NaN never
	''' equals itself.
	''' </summary>
	Public Function ReverseCalc(ByVal value As Single, ByVal parameter As String, ByVal lowLimit As Single, ByVal highLimit As Single) As Single

		Dim limit1 As Single = DoCalc(lowLimit, parameter)
		Dim limit2 As Single = DoCalc(highLimit, parameter)

		Dim compValue As Single = lowLimit + ((highLimit - lowLimit) / 2)
		Dim oldValue As Single
		Dim calcValue As Single = DoCalc(compValue, parameter)

		Dim counter As Integer

		Do
			If calcValue < value Then
				lowLimit = compValue
			Else
				highLimit = compValue
			End If
			compValue = lowLimit + ((highLimit - lowLimit) / 2)
			oldValue = calcValue
			calcValue = DoCalc(compValue, parameter)
			counter = counter + 1

			If counter = 100 Then
				compValue = Single.NaN
				Exit Do
			End If

		Loop Until calcValue = oldValue

		Return compValue

	End Function

	''' <summary>
	''' Sets only the input that ReverseCalc varies; the other two keep what the last Update gave
	''' this calculator, and the varied one stays changed until Update runs again.
	''' </summary>
	Private Function DoCalc(ByVal value As Single, ByVal parameter As String) As Single
		Select Case parameter
			Case "Elevation"
				_Calculation(parameter).Pressure = value
			Case "SaturationPressureEw", "SaturationConcentrationDvs"
				_Calculation(parameter).Temperature = value
			Case Else
				_Calculation(parameter).Humidity = value
		End Select
		_Calculation(parameter).Calc()
		Return _Calculation(parameter).MetricResult
	End Function

	''' <summary>
	''' Picks decimals by magnitude: 1013.25 gives 1013.25, 12345.6 gives 12345.6 and 0.5 gives
	''' 0.500. NaN fails every comparison and takes the last branch.
	''' </summary>
	Private Function AutoFormat(ByVal value As Single) As String
		If Math.Abs(value) >= 1000000 Then
			Return Format(value, "0")
		ElseIf Math.Abs(value) >= 10000 Then
			Return Format(value, "0.0")
		ElseIf Math.Abs(value) >= 1 Then
			Return Format(value, "0.00")
		Else
			Return Format(value, "0.000")
		End If
	End Function

End Class
