Partial Class SequenceExtraShifts
    Inherits System.Windows.Forms.Form

End Class
