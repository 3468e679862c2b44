Imports System.Xml.Linq
Imports Windows.UI.Xaml.Controls
Imports Windows.UI.Xaml.Media.Imaging
Imports Windows.UI.Xaml.Navigation

Public NotInheritable Class ImageShowPage
    Inherits Page

    Protected Overrides Sub OnNavigatedTo(ByVal e As NavigationEventArgs)
        ' The navigation parameter serves as a zero-based position among the 画像名 elements, so 0
        ' picks the first in document order.
        Dim MyTap As Integer = e.Parameter
        Dim MyLoadXml As XElement
        MyLoadXml = XElement.Load("ImageList.xml")
        Dim MyImageElement = MyLoadXml.Descendants("画像名").ElementAt(MyTap)
        Image1.Source = New BitmapImage(New Uri("ms-appx:///Images/" + MyImageElement.Value, UriKind.Absolute))
    End Sub

End Class
