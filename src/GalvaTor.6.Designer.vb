Partial Class GalvaTor
    Inherits System.Windows.Forms.Form

End Class
