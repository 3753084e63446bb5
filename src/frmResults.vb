' Adds no behaviour to the designer-built, always-on-top results list window.
Public Class frmResults

End Class
