' Adds no behaviour; the registration choices exist only as designer-built controls.
Class frmRegister

End Class
