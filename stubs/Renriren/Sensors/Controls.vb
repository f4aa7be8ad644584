' Stand-in for the framework members the Sensors pages' sections call on labels, numeric boxes and the
' licence manager: a label's translated text, values kept within range, the Types licence scale.
Namespace Renriren.Controls
    Partial Public Class Label
        ''' <summary>Shows Prefix, the translated Identifier and Suffix.</summary>
        Public Sub LoadString()
            Text = Prefix & AppGlobals.ActiveLanguage.LoadString(Identifier) & Suffix
        End Sub
    End Class

    Partial Public Class LicenseManager
        Public Enum Types
            advanced = LicenseType.Advanced
        End Enum
    End Class

    Partial Public Class NumericUpDown
        ''' <summary>The value; one outside Minimum..Maximum is brought to the nearer limit (callers set values
        ''' before the range is set up).</summary>
        Public Shadows Property Value As Decimal
            Get
                Return MyBase.Value
            End Get
            Set(v As Decimal)
                MyBase.Value = Math.Min(Maximum, Math.Max(Minimum, v))
            End Set
        End Property
    End Class
End Namespace
