' Builds a gallery when the page is navigated to: each 画像名 element in ImageList.xml names a
' packaged image, which is shown at 480×270 in VariableSizeWrapGrid1, and tapping one navigates
' myFrame to ImageShowPage.
Imports System.Xml.Linq
Imports Windows.UI.Xaml.Controls
Imports Windows.UI
Imports Windows.UI.Xaml
Imports Windows.UI.Xaml.Media.Imaging
Imports Windows.UI.Xaml.Media
Imports Windows.UI.Xaml.Input
Imports Windows.UI.Xaml.Navigation

Public NotInheritable Class MainPage
    Inherits Page

    Protected Overrides Sub OnNavigatedTo(ByVal e As NavigationEventArgs)
        ' Zero-based position of each image in document order; the third image gets Tag 2.
        Dim MyTap As Integer = 0
        Dim MyLoadXml As XElement
        MyLoadXml = XElement.Load("ImageList.xml")
        ' Descendants matches 画像名 elements at any depth, not only direct children.
        Dim MyImageList = From ImageList In MyLoadXml.Descendants("画像名") _
        Select ImageList
        For Each MyImageElement In MyImageList
            Dim MyImage As New Image With {.Tag = MyTap, .Width = 480, .Height = 270, .Margin = New Thickness(10)}
            MyImage.Source = New BitmapImage(New Uri("ms-appx:///Images/" + MyImageElement.Value, UriKind.Absolute))

            VariableSizeWrapGrid1.Children.Add(MyImage)
            MyTap += 1
            ' Reading the tapped image's own Tag gives each handler its own index.
            AddHandler MyImage.Tapped, _
            Sub(mySender As Object, myArgs As Windows.UI.Xaml.Input.TappedRoutedEventArgs)
                myFrame.Navigate(GetType(ImageShowPage), DirectCast(mySender, Image).Tag)
            End Sub
        Next
    End Sub

End Class
