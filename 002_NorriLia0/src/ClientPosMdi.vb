''' <summary>
''' The POS counter's own main window. The sale screens show it again when they close, and the
''' counter denomination screen reports through AlertControlClient (ImageCollectionClient image 0
''' for an error, 1 for success) and states in lblErrorCaption whether the counter is open.
''' </summary>
Public Class ClientPosMdi
End Class
