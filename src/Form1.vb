' Runs a calculator window in which labels in Panel1 show values bound to one Controller, and the
' tagged labels can be edited in place. Clicking a tagged label, or typing while the mouse
' highlights one, stores that label's Tag in _EditParameter and places the hidden txtInput over
' the label. Enter then checks the number and passes it with that Tag to Controller.Update, and
' the bindings are refreshed. The option menu sets unit modes on the controller's unit handlers,
' and ApplyUnitSettings keeps the check marks in line with them. Window settings are loaded on
' Load and saved on closing, and the print menu draws the panel's labels as a four-column page.
Imports System.Drawing.Printing
Public Class Form1

    ''' <summary>
    ''' Created once in the constructor and made the binding source's data source in Form1_Load.
    ''' Every edit, reset and unit change goes through this instance.
    ''' </summary>
    Private _Controller As Controller

    ''' <summary>
    ''' Tag of the label being edited, written by Label_Click and Form1_KeyPress and read by
    ''' Calculate. It keeps its last value after Esc or a finished edit.
    ''' </summary>
    Private _EditParameter As String

    Private _FormSettings As FormSettings

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Only the file name is given here. The settings are applied in Form1_Load, after the
        ' label handlers are attached, and written back in MainForm_FormClosing.
        _FormSettings = New FormSettings("CalcToolMainForm.xml")

        _Controller = New Controller()

    End Sub

    ''' <summary>
    ''' Single.Parse should not fail here, because txtInput_KeyPress calls Calculate only after
    ''' CheckFloat accepts the same text. ResetBindings(False) makes every bound label reread the
    ''' controller, so values that depend on the edited one are refreshed as well.
    ''' </summary>
    Private Sub Calculate()
        Try
            _Controller.Update(Single.Parse(txtInput.Text), _EditParameter)
            ControllerBindingSource.ResetBindings(False)

        Catch ex As System.ArgumentOutOfRangeException
            MsgBox("Value out of range")
        Catch ex As Exception
            MsgBox("Error while Calculate")
        End Try
    End Sub

    ''' <summary>
    ''' An empty string is rejected before parsing. TryParse uses the same current culture as
    ''' Single.Parse in Calculate, so any text accepted here also parses there.
    ''' </summary>
    Private Function CheckFloat(ByVal floatText As String) As Boolean
        If floatText = "" Then
            Return False
        End If

        Dim result As Single

        Return Single.TryParse(floatText, result)
    End Function

    ''' <summary>
    ''' Both global check marks are cleared because a single-quantity change can leave mixed units.
    ''' The Metric and English handlers set their own mark again after this call. Each quantity's
    ''' menu items are checked by comparing its handler's Setting, and pressure has a third mode,
    ''' English2.
    ''' </summary>
    Private Sub ApplyUnitSettings()
        MetricToolStripMenuItem.Checked = False
        EnglishToolStripMenuItem.Checked = False

        TemperatureCToolStripMenuItem.Checked = _Controller.TempUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        TemperatureFToolStripMenuItem.Checked = _Controller.TempUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English

        PressureHPaToolStripMenuItem.Checked = _Controller.PressureUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        PressureInHgToolStripMenuItem.Checked = _Controller.PressureUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
        PressurePSIToolStripMenuItem.Checked = _Controller.PressureUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English2

        EnthalpyKJkgToolStripMenuItem.Checked = _Controller.EnthalpyUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        EnthalpyBTUlbToolStripMenuItem.Checked = _Controller.EnthalpyUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English

        DensityPerVolumeGm3ToolStripMenuItem.Checked = _Controller.ConcByVolumeUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        DensityPerVolumeGrft3ToolStripMenuItem.Checked = _Controller.ConcByVolumeUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English

        DensityPerWeightGkgToolStripMenuItem.Checked = _Controller.ConcByWeightUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        DensityPerWeightGrlbToolStripMenuItem.Checked = _Controller.ConcByWeightUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English

        LengthMToolStripMenuItem.Checked = _Controller.LengthUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        LengthFtToolStripMenuItem.Checked = _Controller.LengthUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English

        ' The parameterless Update runs after each unit change, and the binding reset then makes
        ' the labels show what the controller now holds.
        _Controller.Update()
        ControllerBindingSource.ResetBindings(False)
    End Sub

#Region "Form"


    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ControllerBindingSource.DataSource = _Controller

        ' Only labels with a non-empty Tag become editable. The LightSkyBlue hover colour they get
        ' is also the marker that Form1_KeyPress searches for.
        For Each ctrl As Control In Panel1.Controls
            If TypeOf ctrl Is Label And ctrl.Tag > "" Then
                AddHandler ctrl.Click, AddressOf Label_Click
                AddHandler ctrl.MouseEnter, AddressOf Label_MouseEnter
                AddHandler ctrl.MouseLeave, AddressOf Label_MouseLeave
            End If
        Next

        _FormSettings.Load(Me)

    End Sub

    Private Sub MainForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        _FormSettings.Save(Me)

    End Sub

    Private Sub ResetToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ResetToolStripMenuItem.Click
        ' Init runs on the controller, and the bindings are then refreshed so the labels show its
        ' values again.
        _Controller.Init()
        ControllerBindingSource.ResetBindings(False)
    End Sub

    Private Sub PrintToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        ' Printing starts at once with the default printer settings, and no print dialog is shown.
        PrintResults()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        MsgBox(Me.Text & vbCrLf & "Version " & My.Application.Info.Version.ToString(2) & vbCrLf & "© 2011 Brasatra AG", MsgBoxStyle.Information, "Info")
    End Sub

#End Region

#Region "Input parameter"

    Private Sub txtInput_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtInput.KeyPress
        ' Enter with a valid number hides the box before calculating and then clears it. An
        ' invalid number swallows the key with e.Handled, and the box stays open for correction.
        If e.KeyChar = ControlChars.Cr Then
            If CheckFloat(txtInput.Text) Then
                txtInput.Visible = False
                Calculate()
                txtInput.Text = ""
            Else
                e.Handled = True
                MsgBox("Not a valid number")
                Beep()
            End If
        ElseIf e.KeyChar = ChrW(27) Then
            txtInput.Text = ""
            txtInput.Visible = False
        End If
    End Sub

    Private Sub Label_Click(sender As Object, e As System.EventArgs)
        ' Only tagged labels get this handler, so the cast and the Tag read apply to editable
        ' labels. The box sits 2 pixels above the label, and SelectAll lets typing replace the old
        ' value.
        Dim lbl As Label = sender

        _EditParameter = lbl.Tag

        txtInput.Left = lbl.Left
        txtInput.Top = lbl.Top - 2
        txtInput.Text = lbl.Text

        txtInput.Visible = True
        txtInput.Focus()
        txtInput.SelectAll()
    End Sub

    Private Sub Label_MouseEnter(sender As Object, e As System.EventArgs)
        Dim lbl As Label = sender
        lbl.BackColor = Color.LightSkyBlue
    End Sub

    ''' <summary>
    ''' Clearing the colour here also ends the label's role as the key target in Form1_KeyPress.
    ''' </summary>
    Private Sub Label_MouseLeave(sender As Object, e As System.EventArgs)
        Dim lbl As Label = sender
        lbl.BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' While the box is open, keys belong to it, so the form does nothing. Otherwise, typing over a
    ''' highlighted label opens the box with the typed character and puts the caret after it. For
    ''' example, pressing 5 gives "5", and later digits append to it.
    ''' </summary>
    Private Sub Form1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If txtInput.Visible Then
            Exit Sub
        End If

        For Each ctrl As Control In Panel1.Controls

            ' Only tagged labels receive the hover handlers, so a label with this colour is always
            ' an editable one.
            If TypeOf ctrl Is Label And ctrl.Tag IsNot Nothing AndAlso ctrl.BackColor = Color.LightSkyBlue Then
                e.Handled = True

                _EditParameter = ctrl.Tag

                txtInput.Left = ctrl.Left
                txtInput.Top = ctrl.Top - 2
                txtInput.Visible = True
                txtInput.Text = e.KeyChar
                txtInput.Focus()
                txtInput.SelectionLength = 0
                txtInput.SelectionStart = 1
            End If
        Next
    End Sub

#End Region

#Region "Option menu"

    ''' <summary>
    ''' The Metric mark is set after ApplyUnitSettings because that call clears both global marks.
    ''' </summary>
    Private Sub MetricToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MetricToolStripMenuItem.Click
        _Controller.SetMetric()
        ApplyUnitSettings()
        MetricToolStripMenuItem.Checked = True
    End Sub

    Private Sub EnglishToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        _Controller.SetEnglish()
        ApplyUnitSettings()
        EnglishToolStripMenuItem.Checked = True
    End Sub

    ''' <summary>
    ''' Each per-quantity item changes one handler only, and ApplyUnitSettings then removes the
    ''' Metric/English global mark because the units may now be mixed.
    ''' </summary>
    Private Sub TemperatureCToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TemperatureCToolStripMenuItem.Click
        _Controller.TempUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        ApplyUnitSettings()
    End Sub

    Private Sub TemperatureFToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TemperatureFToolStripMenuItem.Click
        _Controller.TempUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
        ApplyUnitSettings()
    End Sub

    Private Sub PressureHPaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PressureHPaToolStripMenuItem.Click
        _Controller.PressureUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        ApplyUnitSettings()
    End Sub

    Private Sub PressureInHgToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PressureInHgToolStripMenuItem.Click
        _Controller.PressureUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
        ApplyUnitSettings()
    End Sub

    Private Sub PressurePSIToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PressurePSIToolStripMenuItem.Click
        ' PSI is the pressure handler's third mode, English2, in addition to Metric (hPa) and
        ' English (inHg).
        _Controller.PressureUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English2
        ApplyUnitSettings()
    End Sub

    Private Sub EnthalpyKJkgToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EnthalpyKJkgToolStripMenuItem.Click
        _Controller.EnthalpyUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        ApplyUnitSettings()
    End Sub

    Private Sub EnthalpyBTUlbToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EnthalpyBTUlbToolStripMenuItem.Click
        _Controller.EnthalpyUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
        ApplyUnitSettings()
    End Sub

    Private Sub DensityPerVolumeGm3ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DensityPerVolumeGm3ToolStripMenuItem.Click
        _Controller.ConcByVolumeUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        ApplyUnitSettings()
    End Sub

    Private Sub DensityPerVolumeGrft3ToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DensityPerVolumeGrft3ToolStripMenuItem.Click
        _Controller.ConcByVolumeUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
        ApplyUnitSettings()
    End Sub

    Private Sub DensityPerWeightGkgToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DensityPerWeightGkgToolStripMenuItem.Click
        _Controller.ConcByWeightUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        ApplyUnitSettings()
    End Sub

    Private Sub DensityPerWeightGrlbToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DensityPerWeightGrlbToolStripMenuItem.Click
        _Controller.ConcByWeightUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
        ApplyUnitSettings()
    End Sub

    Private Sub LengthMToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LengthMToolStripMenuItem.Click
        _Controller.LengthUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.Metric
        ApplyUnitSettings()
    End Sub

    Private Sub LengthFtToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LengthFtToolStripMenuItem.Click
        _Controller.LengthUnitHandler.Setting = CalcTool.Units.UnitBase.UnitMode.English
        ApplyUnitSettings()
    End Sub

#End Region

#Region "Printing"

    ''' <summary>
    ''' WithEvents means the Handles clause on _PrintDocument_PrintPage attaches to each new
    ''' PrintDocument that PrintResults assigns.
    ''' </summary>
    Private WithEvents _PrintDocument As PrintDocument

    Private Sub PrintResults()
        _PrintDocument = New PrintDocument
        ' Margins are in hundredths of an inch, so 50 is half an inch and the left margin of 60 is
        ' 0.6 inch.
        _PrintDocument.DefaultPageSettings.Margins.Top = 50
        _PrintDocument.DefaultPageSettings.Margins.Bottom = 50
        _PrintDocument.DefaultPageSettings.Margins.Left = 60
        _PrintDocument.DefaultPageSettings.Margins.Right = 50
        _PrintDocument.Print()
    End Sub

    Private Sub _PrintDocument_PrintPage(ByVal sender As Object, ByVal ev As PrintPageEventArgs) Handles _PrintDocument.PrintPage

        ' Counts printed lines rather than data rows, because one blank line is inserted after the
        ' third row.
        Dim offsetY As Integer = 0
        Dim printFont As New Font("Courier New", 10)

        ' Mono's printer graphics draw in points (1/72 inch) whatever the PageUnit, where .NET's
        ' draw in hundredths of an inch.
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            ev.Graphics.ScaleTransform(0.72, 0.72)
        End If

        Try
            ' NoClip: Mono clips away all text drawn into a layout rectangle on a printer page.
            Dim strFormat As New StringFormat(StringFormatFlags.NoClip)
            strFormat.Trimming = StringTrimming.EllipsisPath
            strFormat.LineAlignment = StringAlignment.Near

            Dim rectf As New RectangleF
            rectf.Width = ev.MarginBounds.Width

            rectf.Height = printFont.Height

            rectf.X = ev.MarginBounds.Left

            ' Every Label in Panel1, tagged or not, is keyed by TabIndex, so tab order defines the
            ' print layout. A duplicate TabIndex makes Add throw, and the catch below reports it
            ' as a printing error.
            Dim MyLabels As SortedList(Of Integer, String) = New SortedList(Of Integer, String)

            For Each ctrl As Control In Panel1.Controls
                If TypeOf ctrl Is Label Then
                    MyLabels.Add(ctrl.TabIndex, ctrl.Text)
                End If
            Next

            ' Sixteen rows of four labels need TabIndex 0 to 63, and a missing index throws.
            ' Column 1 starts at 50% of the margin width, column 2 is right-aligned to end at 68%,
            ' and column 3 starts at 70%. With a width of 740, these are 370, 503.2 and 518 from
            ' the left margin.
            For row As Integer = 0 To 15
                rectf.Y = ev.MarginBounds.Top + offsetY * printFont.GetHeight(ev.Graphics)
                rectf.X = ev.MarginBounds.Left
                ev.Graphics.DrawString(MyLabels(4 * row), printFont, Brushes.Black, rectf, strFormat)

                rectf.X = ev.MarginBounds.Left + (ev.MarginBounds.Right - ev.MarginBounds.Left) * 0.5
                ev.Graphics.DrawString(MyLabels(4 * row + 1), printFont, Brushes.Black, rectf, strFormat)

                rectf.X = ev.MarginBounds.Left + (ev.MarginBounds.Right - ev.MarginBounds.Left) * 0.68 - ev.Graphics.MeasureString(MyLabels(4 * row + 2), printFont).Width
                ev.Graphics.DrawString(MyLabels(4 * row + 2), printFont, Brushes.Black, rectf, strFormat)

                rectf.X = ev.MarginBounds.Left + (ev.MarginBounds.Right - ev.MarginBounds.Left) * 0.7
                ev.Graphics.DrawString(MyLabels(4 * row + 3), printFont, Brushes.Black, rectf, strFormat)

                offsetY += 1

                If offsetY = 3 Then
                    offsetY += 1
                End If
            Next

            ' The footer is one font line above the bottom margin: the current time on the left,
            ' the window title centred, and "V" plus major.minor on the right.
            Dim stringToPrint As String = Now.ToString
            rectf.X = ev.MarginBounds.Left
            rectf.Y = ev.MarginBounds.Bottom - printFont.GetHeight(ev.Graphics)
            Dim footerFormat As New StringFormat(StringFormatFlags.NoClip)
            ev.Graphics.DrawString(stringToPrint, printFont, Brushes.Black, rectf, footerFormat)

            rectf.X = ev.MarginBounds.Left + (ev.MarginBounds.Right - ev.MarginBounds.Left) / 2 - ev.Graphics.MeasureString(Me.Text, printFont).Width / 2
            ev.Graphics.DrawString(Me.Text, printFont, Brushes.Black, rectf, footerFormat)

            stringToPrint = "V" & My.Application.Info.Version.ToString(2)
            rectf.X = ev.MarginBounds.Right - ev.Graphics.MeasureString(stringToPrint, printFont).Width
            ev.Graphics.DrawString(stringToPrint, printFont, Brushes.Black, rectf, footerFormat)
            footerFormat.Dispose()
            strFormat.Dispose()

            ' Everything fits on one page, so printing stops after this page.
            ev.HasMorePages = False

        Catch ex As Exception
            ' Any failure, including a missing or duplicate TabIndex, ends the page with this
            ' message. The Finally block disposes the font in every case.
            MsgBox("Printing error")
        Finally
            printFont.Dispose()
        End Try
    End Sub

#End Region

End Class
