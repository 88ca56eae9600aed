''' <summary>
''' Names selectable browsers with implicit values zero to four, so an unset variable holds
''' DefaultBrowser.
''' </summary>
Public Enum Browser
  DefaultBrowser
  InternetExplorer
  Chrome
  Firefox
  Safari
End Enum
