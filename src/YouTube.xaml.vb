' Plays media on demand: one button toggles playback using its own caption as the state, playback
' errors go to a message box, and unloading restores the play caption.
Imports System.Windows

Class YouTube
	Private Sub MediaElement_MediaFailed(ByVal sender As System.Object, ByVal e As System.Windows.ExceptionRoutedEventArgs)
		MessageBox.Show(e.ErrorException.Message, "MediaElement", MessageBoxButton.OK, MessageBoxImage.Error)
	End Sub

	Private Sub play_button_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)
		' MediaElement honours Play and Pause calls only in Manual mode, so this is set first.
		y.LoadedBehavior = Controls.MediaState.Manual
		' The caption is the sole playback state; a caption matching neither string changes
		' nothing.
		If CType(sender, System.Windows.Controls.Button).Content.ToString = "Відтворити" Then
			CType(sender, System.Windows.Controls.Button).Content = "Призупинити"
			y.Play()
		ElseIf CType(sender, System.Windows.Controls.Button).Content.ToString = "Призупинити" Then
			CType(sender, System.Windows.Controls.Button).Content = "Відтворити"
			y.Pause()
		End If
	End Sub

	Private Sub y_Unloaded(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)
		' Resetting the caption makes the next click start with Play.
		play_button.Content = "Відтворити"
		CType(sender, System.Windows.Controls.MediaElement).LoadedBehavior = Controls.MediaState.Pause
	End Sub

	Private Sub Hyperlink_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)
		Glb.Hyperlink_Click(sender, e)
	End Sub
End Class
