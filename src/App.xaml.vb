Imports Windows.ApplicationModel.Activation
Imports Windows.UI.Xaml
Imports Windows.UI.Xaml.Controls

''' <summary>
''' On launch, navigates a new Frame to MainPage with no parameter, installs that frame as the
''' window's content, then activates the window.
''' </summary>
NotInheritable Class App
    Inherits Application

    Protected Overrides Sub OnLaunched(ByVal e As LaunchActivatedEventArgs)
        Dim MyFrame As New Frame
        MyFrame.Navigate(GetType(MainPage))
        Window.Current.Content = MyFrame
        Window.Current.Activate()
    End Sub

End Class
