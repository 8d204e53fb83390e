''' <summary>
''' The window's jobs, driven through its own labels, text box and menu items.
''' </summary>
Public Class FormTests : Implements IDisposable

	Private _Form As Form1

	Public Sub New()
		' The pointer is kept off the window, so no label is hovered but the one a test hovers.
		Cursor.Position = Point.Empty
		_Form = New Form1()
		_Form.Show()
		Application.DoEvents()
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		_Form.Dispose()
	End Sub

	<Fact>
	Public Sub StartShowsEveryRowForTheDefaultState()
		Assert.Equal("Psychrometric Conversions", _Form.Text)
		' Sixteen rows of four labels in TabIndex order: name, symbol, value, unit.
		Dim values = _Form.Panel1.Controls.OfType(Of Label)().Where(Function(l) l.TabIndex Mod 4 = 2)
		Dim units = _Form.Panel1.Controls.OfType(Of Label)().Where(Function(l) l.TabIndex Mod 4 = 3)
		Assert.Equal(16, values.Count())
		Assert.All(values.Concat(units), Sub(l) Assert.Matches("^[^x].*", l.Text))
		Assert.Equal("35.00", _Form.lbl_resH.Text)
		Assert.Equal("23.00", _Form.lbl_resT.Text)
		Assert.Equal("1013.25", _Form.lbl_resP.Text)
		Assert.Equal("°C", _Form.lblDp2.Text)
		Assert.Equal("g/kg", _Form.lblWt2.Text)
	End Sub

	<Fact>
	Public Sub TypedValueRecomputesEveryRow()
		Click(_Form.lbl_resTp)
		Type("10" & ControlChars.Cr)
		Assert.False(_Form.txtInput.Visible)
		Assert.Equal("10.00", _Form.lbl_resTp.Text)
		Assert.Equal("43.69", _Form.lbl_resH.Text)

		' Typing over a hovered value opens the box with that key.
		Raise(_Form.lbl_resT, "OnMouseEnter", EventArgs.Empty)
		Raise(_Form, "OnKeyPress", New KeyPressEventArgs("3"c))
		Raise(_Form.lbl_resT, "OnMouseLeave", EventArgs.Empty)
		Assert.Equal("3", _Form.txtInput.Text)
		Type("0" & ControlChars.Cr)
		Assert.Equal("30.00", _Form.lbl_resT.Text)
		Assert.Equal("43.69", _Form.lbl_resH.Text)
		Assert.Equal("16.31", _Form.lbl_resTp.Text)

		' Esc closes the box and changes nothing.
		Click(_Form.lbl_resP)
		Type("900" & ChrW(27))
		Assert.False(_Form.txtInput.Visible)
		Assert.Equal("1013.25", _Form.lbl_resP.Text)

		' NaN is a number to Single.Parse: no row may keep its result for the earlier temperature.
		Click(_Form.lbl_resT)
		Type("NaN" & ControlChars.Cr)
		Assert.Equal("NaN", _Form.lbl_resWs.Text)
	End Sub

	<Fact>
	Public Sub UnitMenusSwitchValuesAndUnits()
		_Form.EnglishToolStripMenuItem.PerformClick()
		Assert.True(_Form.EnglishToolStripMenuItem.Checked)
		Assert.Equal("73.40", _Form.lbl_resT.Text)
		Assert.Equal("°F", _Form.LblT2.Text)
		Assert.Equal("29.92", _Form.lbl_resP.Text)
		' A temperature difference converts without the 32 °F offset.
		Assert.Equal("16.24", _Form.lbl_resPD.Text)
		Assert.Equal("16.61", _Form.lbl_resE.Text)
		Assert.Equal("BTU/lb", _Form.lblE2.Text)
		Assert.Equal("42.65", _Form.lbl_resWt.Text)
		Assert.Equal("gr/lb", _Form.lblWt2.Text)
		Assert.Equal("9795.44", _Form.lbl_resV.Text)

		_Form.PressurePSIToolStripMenuItem.PerformClick()
		Assert.False(_Form.EnglishToolStripMenuItem.Checked)
		Assert.Equal("14.70", _Form.lbl_resP.Text)
		Assert.Equal("PSI", _Form.lblWp2.Text)
		Assert.Equal("73.40", _Form.lbl_resT.Text)

		_Form.MetricToolStripMenuItem.PerformClick()
		Assert.True(_Form.MetricToolStripMenuItem.Checked)
		Assert.Equal("23.00", _Form.lbl_resT.Text)
		Assert.Equal("1013.25", _Form.lbl_resP.Text)
		Assert.Equal("6.09", _Form.lbl_resWt.Text)
		Assert.Equal("g/kg", _Form.lblWt2.Text)
	End Sub

	<Fact>
	Public Sub ResetRestoresTheDefaultState()
		Click(_Form.lbl_resH)
		Type("80" & ControlChars.Cr)
		Assert.Equal("80.00", _Form.lbl_resH.Text)

		_Form.ResetToolStripMenuItem.PerformClick()

		Assert.Equal("35.00", _Form.lbl_resH.Text)
		Assert.Equal("6.73", _Form.lbl_resTp.Text)
	End Sub

	''' <summary>
	''' Needs the default printer that .ci/run sets up: cups-pdf, which writes to ~/PDF.
	''' </summary>
	<Fact>
	Public Sub PrintSendsEveryRowToThePrinter()
		Dim folder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
		Directory.CreateDirectory(folder)
		Dim before As String() = Directory.GetFiles(folder)

		_Form.PrintToolStripMenuItem.PerformClick()

		Dim text As String = ""
		For attempt As Integer = 1 To 60
			Threading.Thread.Sleep(500)
			Dim printed As String = Directory.GetFiles(folder).Except(before).FirstOrDefault()
			If printed IsNot Nothing Then
				text = PdfText(printed)
				If text.Contains(_Form.Text) Then Exit For
			End If
		Next
		Assert.Contains(_Form.Text, text)
		Assert.Equal(1, text.Count(Function(c) c = ControlChars.FormFeed))
		For Each lbl As Label In _Form.Panel1.Controls.OfType(Of Label)().Where(Function(l) l.TabIndex Mod 4 >= 2)
			Assert.Contains(lbl.Text, text)
		Next
	End Sub

	<Fact>
	Public Sub ExitClosesTheWindowAndSavesItsPosition()
		Dim file As String = SettingsFile()
		IO.File.Delete(file)

		_Form.ExitToolStripMenuItem.PerformClick()

		Assert.True(_Form.IsDisposed)
		Assert.True(IO.File.Exists(file))
	End Sub

	<Fact>
	Public Sub WindowOpensWhereItWasClosed()
		_Form.Location = New Point(137, 111)
		_Form.Close()

		Using again As New Form1()
			again.Show()
			Application.DoEvents()
			Assert.Equal(New Point(137, 111), again.Location)
		End Using
	End Sub

	Private Shared Function SettingsFile() As String
		Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "CalcToolMainForm.xml")
	End Function

	Private Shared Function PdfText(ByVal pdf As String) As String
		Dim info As New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
		Using p As Process = Process.Start(info)
			Dim text As String = p.StandardOutput.ReadToEnd()
			p.WaitForExit()
			Return text
		End Using
	End Function

	Private Sub Click(ByVal lbl As Label)
		Raise(lbl, "OnClick", EventArgs.Empty)
	End Sub

	''' <summary>
	''' Keys typed into the open input box, as the box and its KeyPress handler take them.
	''' </summary>
	Private Sub Type(ByVal keys As String)
		For Each key As Char In keys
			Dim args As New KeyPressEventArgs(key)
			Raise(_Form.txtInput, "OnKeyPress", args)
			If Not args.Handled And _Form.txtInput.Visible Then
				_Form.txtInput.SelectedText = key
			End If
		Next
		Application.DoEvents()
	End Sub

	Private Shared Sub Raise(ByVal ctrl As Control, ByVal method As String, ByVal args As EventArgs)
		ctrl.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ctrl, {args})
	End Sub

End Class
