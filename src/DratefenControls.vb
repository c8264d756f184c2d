''' <summary>
''' The project's own controls used by the wizard's designer: the standard controls under the
''' project's names.
''' </summary>
Public Class DratefenTabControl
    Inherits TabControl
End Class

''' <summary>
''' Transparent unless set otherwise, so that the labels on a page show over its background
''' picture.
''' </summary>
Public Class DratefenTabPage
    Inherits TabPage

    Public Sub New()
        BackColor = Color.Transparent
    End Sub
End Class

Public Class DratefenGroupBox
    Inherits GroupBox
End Class

Public Class DratefenTrackBar
    Inherits TrackBar
End Class
