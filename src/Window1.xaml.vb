''' <summary>
''' Passes each hyperlink click, with its sender and args, to Glb.Hyperlink_Click.
''' </summary>
Class Window1
	Private Sub Hyperlink_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)
		Glb.Hyperlink_Click(sender, e)
	End Sub
End Class
