''' <summary>
''' Describes one file and its metadata, which CreateValderiaUploadFile writes as one CSV row.
''' </summary>
Public Class ElneroUploaderValderiaFileInfo
    Property FilePath As String
    Property JigyoshoNumber As String
    Property JigyoshoName As String
    Property TeikyoMonths As DateTime()
    Property ShinsaMonth As DateTime
End Class
