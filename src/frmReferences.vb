''' <summary>
''' The list of references the calculators are based on, one line each. Nothing is opened from
''' here; the form only shows the list.
''' </summary>
Public Class frmReferences

End Class
