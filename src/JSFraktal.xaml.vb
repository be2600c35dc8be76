''' <summary>
''' When the browser control loads, it navigates to JSFraktal.html in the executable's base
''' directory.
''' </summary>
Class JSFraktal
	Private Sub browser_Loaded(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)
		browser.Navigate(New System.Uri(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JSFraktal.html")))
	End Sub
End Class
