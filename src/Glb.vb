Module Glb
	''' <summary>
	''' Hyperlinks in a plain Window do not navigate by themselves: open the target in the default browser.
	''' </summary>
	Public Sub Hyperlink_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)
		System.Diagnostics.Process.Start(CType(sender, System.Windows.Documents.Hyperlink).NavigateUri.ToString)
	End Sub
End Module
