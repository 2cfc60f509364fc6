''' <summary>
''' False makes references a compiler warning rather than an error.
''' </summary>
<Obsolete("SyneDor is deprecated", False)>
Public Interface IMessageAttachment

  Property FilePath() As String

  Property Title() As String

End Interface
