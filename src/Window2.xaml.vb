''' <summary>
''' Each of the four button handlers creates a new window of one type (Window1, Ischenko, YouTube or
''' JSFraktal) and shows it modelessly with Show, so each click opens another independent instance;
''' no reference to the window is kept.
''' </summary>
Class Window2
	Private Sub Button_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)
		Dim tmp_win As New Window1
		tmp_win.Show()
	End Sub

	Private Sub Button_Click_1(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)
		Dim tmp_win As New Ischenko
		tmp_win.Show()
	End Sub

	Private Sub Button_Click_2(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)
		Dim tmp_win As New YouTube
		tmp_win.Show()
	End Sub

	Private Sub Button_Click_3(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)
		Dim tmp_win As New JSFraktal
		tmp_win.Show()
	End Sub
End Class
