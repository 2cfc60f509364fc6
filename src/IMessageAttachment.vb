' Marked obsolete with a warning rather than an error; exposes one Title string.
<Obsolete("SyneDor is deprecated", False)>
Partial Public Interface IMessageAttachment

  Property Title() As String

End Interface
