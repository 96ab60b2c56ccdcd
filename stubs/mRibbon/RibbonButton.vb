' Stand-in for mRibbon.RibbonButton, an outside ribbon-style button control that no package
' registry serves. It is a plain Button with the two members SASGUI's forms set that Button lacks;
' Image, ImageAlign, Text, TextAlign, Enabled, Click and EnabledChanged are Button's own.
Public Class RibbonButton
    Inherits System.Windows.Forms.Button

    Private m_isFlat As Boolean

    ''' <summary>Draws the button flat, without a raised border.</summary>
    Public Property IsFlat() As Boolean
        Get
            Return m_isFlat
        End Get
        Set(ByVal value As Boolean)
            m_isFlat = value
            FlatStyle = If(value, System.Windows.Forms.FlatStyle.Flat, System.Windows.Forms.FlatStyle.Standard)
        End Set
    End Property

    ''' <summary>Whether the button shows as held down.</summary>
    Public Property IsPressed() As Boolean
End Class
