''' <summary>
''' WPF does not run here, so these tests read the program's files in src/ as text and XML.
''' </summary>
Public Class XamlTests
	Private Shared ReadOnly X As XNamespace = "http://schemas.microsoft.com/winfx/2006/xaml"
	Private Shared ReadOnly P As XNamespace = "http://schemas.microsoft.com/winfx/2006/xaml/presentation"

	''' <summary>
	''' Walks up from the test binaries' folder to the first ancestor holding
	''' src/WpfApplication1.vbproj; past the drive root dir becomes Nothing and the loop throws.
	''' </summary>
	Private Shared Function Src(ByVal name As String) As String
		Dim dir As New DirectoryInfo(AppContext.BaseDirectory)
		Do Until File.Exists(Path.Combine(dir.FullName, "src", "WpfApplication1.vbproj"))
			dir = dir.Parent
		Loop
		Return Path.Combine(dir.FullName, "src", name)
	End Function

	<Fact>
	Public Sub StartupUriOpensTheMenuWindow()
		' StartupUri is resolved against src, so it must name a file beside Application.xaml.
		Dim uri As String = XDocument.Load(Src("Application.xaml")).Root.Attribute("StartupUri").Value
		Assert.True(File.Exists(Src(uri)), uri)
		Dim root As XElement = XDocument.Load(Src(uri)).Root
		' The start window must be a WPF Window whose x:Class is Window2.
		Assert.Equal(P + "Window", root.Name)
		Assert.Equal("Window2", root.Attribute(X + "Class").Value)
	End Sub

	<Fact>
	Public Sub PlayButtonCaptionIsTheOneTheClickHandlerComparesFirst()
		' Single fails unless exactly one Button is named play_button.
		Dim button As XElement = XDocument.Load(Src("YouTube.xaml")).Descendants(P + "Button").Single(Function(b) CStr(b.Attribute(X + "Name")) = "play_button")
		' Captures the first literal the code-behind compares Content.ToString with; the button's
		' XAML caption must equal it.
		Dim compared As Match = Regex.Match(File.ReadAllText(Src("YouTube.xaml.vb")), "Content\.ToString = ""([^""]*)""")
		Assert.True(compared.Success)
		Assert.Equal(compared.Groups(1).Value, button.Attribute("Content").Value)
	End Sub

	<Fact>
	Public Sub FilesLoadedAtRunTimeAreCopiedBesideTheExe()
		Dim media As String = XDocument.Load(Src("YouTube.xaml")).Descendants(P + "MediaElement").Single().Attribute("Source").Value
		Dim page As String = Regex.Match(File.ReadAllText(Src("JSFraktal.xaml.vb")), """([^""]+\.html)""").Groups(1).Value
		' Only Content items with CopyToOutputDirectory Always or PreserveNewest count, and each
		' Include is matched exactly against the name.
		Dim copied = XDocument.Load(Src("WpfApplication1.vbproj")).Descendants("Content").
			Where(Function(c) {"Always", "PreserveNewest"}.Contains(CStr(c.Attribute("CopyToOutputDirectory")))).
			Select(Function(c) c.Attribute("Include").Value)
		For Each name As String In {media, page}
			Assert.True(File.Exists(Src(name)), name)
			Assert.Contains(name, copied)
		Next
	End Sub
End Class
