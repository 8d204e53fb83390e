''' <summary>
''' Keeps a form's position between runs in an XML file of the given name in the user's
''' application-data folder.
''' </summary>
Public Class FormSettings

	Private _FileName As String

	Public Sub New(ByVal fileName As String)
		_FileName = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), fileName)
	End Sub

	''' <summary>
	''' Applies the saved position. On a first start there is no file and the designer's layout
	''' stays.
	''' </summary>
	Public Sub Load(ByVal form As Form)
		If Not IO.File.Exists(_FileName) Then
			Return
		End If
		Dim settings As XElement = XElement.Load(_FileName)
		form.StartPosition = FormStartPosition.Manual
		form.Location = New Point(CInt(settings.@Left), CInt(settings.@Top))
	End Sub

	Public Sub Save(ByVal form As Form)
		' The application-data folder need not exist yet on a new account.
		IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(_FileName))
		Dim settings As XElement = <FormSettings Left=<%= form.Left %> Top=<%= form.Top %>/>
		settings.Save(_FileName)
	End Sub

End Class
