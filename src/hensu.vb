''' <summary>
''' Global state: a once-captured timestamp, a data-file path beside the executable, and four shared
''' strings.
''' </summary>
Module hensu
    Public honjitu As Date = Now
    Public mydata As String = Application.StartupPath & "\itadaki.txt"

    Public kakidasiData As String
    Public hozonPath As String
    Public previewData As String
    Public previewPath As String

End Module
