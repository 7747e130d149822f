''' <summary>
''' Counts the document windows that are open: frmWrite adds one when it loads and takes one away
''' when it closes, and frmMain reads the count for the tab bar and alignment.
''' </summary>
Module Document_Statistics

    Public ReturnOpenDocuments As Integer

End Module
