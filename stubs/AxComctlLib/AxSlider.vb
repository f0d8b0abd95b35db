' Stand-in for AxComctlLib.AxSlider (ActiveX Slider of the Windows Common Controls), built on the WinForms TrackBar.
Imports System.Windows.Forms

Namespace AxComctlLib

    ' Value, Scroll, BeginInit/EndInit come from TrackBar; Max is its Maximum (a lower Max pulls Value down, as TrackBar does on .NET).
    Public Class AxSlider
        Inherits TrackBar

        ' The saved ActiveX state of the designer is accepted and not used.
        Private state As AxHost.State

        Public Property OcxState() As AxHost.State
            Get
                Return state
            End Get
            Set(ByVal value As AxHost.State)
                state = value
            End Set
        End Property

        Public Property Max() As Integer
            Get
                Return Maximum
            End Get
            Set(ByVal value As Integer)
                If Me.Value > value Then Me.Value = Math.Max(value, Minimum)
                Maximum = value
            End Set
        End Property
    End Class

End Namespace
