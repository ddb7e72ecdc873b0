''' <summary>
''' Holds the browser of the window that started last; each browser window sets it in its Load.
''' </summary>
Friend Module AppManager
    Friend CurrentBrowser As exBrowser
End Module
