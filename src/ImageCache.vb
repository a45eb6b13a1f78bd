' Caches images in a shared dictionary keyed by the string passed in, in GetImage the URL itself.
' GetImage returns a cached entry or downloads the bytes with WebClient, decodes them and stores
' the result, so a URL that downloaded once is not fetched again. A failed download returns a
' local placeholder that is not cached, so the next call tries again. GetImageFromUrl downloads
' without reading or filling the cache.
Imports System.Net
Imports System.Drawing
Imports System.IO

Public Class ImageCache
    Private Shared cachedImages As New Dictionary(Of String, Image)

    Public Shared Sub AddToCache(imageName As String, image As Image)
        ' Duplicate keys are ignored, so the first image stored under a name wins.
        If Not cachedImages.ContainsKey(imageName) Then
            cachedImages.Add(imageName, image)
        End If
    End Sub
    Public Shared Function GetImage(imageUrl As String) As Image
        If cachedImages.ContainsKey(imageUrl) Then
            Return cachedImages(imageUrl)
        Else
            Dim imageData As Byte() = DownloadImageData(imageUrl)
            If imageData IsNot Nothing Then
                ' The image reads from its stream for as long as it lives, so the stream stays open.
                Dim ms As New MemoryStream(imageData)
                Dim img As Image = Image.FromStream(ms)
                cachedImages.Add(imageUrl, img)
                Return img
            Else
                ' Read from disk on every failed call, since it is never added to the cache.
                Return Image.FromFile("D:\Imagens\artigos\no-image.png")
            End If
        End If
    End Function

    Private Shared Function DownloadImageData(url As String) As Byte()
        Using client As New WebClient()
            Try
                ' Any download error becomes Nothing, which sends GetImage to the placeholder.
                Return client.DownloadData(url)
            Catch ex As Exception
                Return Nothing
            End Try
        End Using
    End Function
    Public Shared Function GetImageFromUrl(ByVal url As String) As Image
        Using client As New WebClient()

        Try
            Dim data As Byte() = client.DownloadData(url)
            ' As in GetImage, the stream stays open for the image.
            Return Image.FromStream(New MemoryStream(data))
        Catch ex As Exception
            ' Unlike GetImage, failure gives Nothing, and every call downloads again.
            Return Nothing
        End Try
        End Using
    End Function
End Class
