Namespace Units
	''' <summary>
	''' Converts between the metric value every calculation works in and the unit chosen for
	''' display. A handler lists its units in UnitMode order, each with the factor applied to the
	''' metric value and the offset added after it.
	''' </summary>
	Public MustInherit Class UnitBase

		Public Enum UnitMode
			Metric
			English
			English2
		End Enum

		Private _Units As String()
		Private _Factors As Single()
		Private _Offsets As Single()

		Public Property Setting As UnitMode = UnitMode.Metric

		Protected Sub New(ByVal units As String(), ByVal factors As Single(), Optional ByVal offsets As Single() = Nothing)
			_Units = units
			_Factors = factors
			' Only a temperature scale has an offset. The others start at zero in every unit.
			_Offsets = If(offsets, New Single(units.Length - 1) {})
		End Sub

		Public ReadOnly Property DesiredUnit As String
			Get
				Return _Units(Setting)
			End Get
		End Property

		Public Function ToDesired(ByVal value As Single) As Single
			Return value * _Factors(Setting) + _Offsets(Setting)
		End Function

		Public Function ToMetric(ByVal value As Single) As Single
			Return (value - _Offsets(Setting)) / _Factors(Setting)
		End Function

	End Class
End Namespace
