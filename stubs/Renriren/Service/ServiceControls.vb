' Stand-in for the framework's servicing controls: the home/choice tiles (srvItem, srvCustomItem).
Imports LicenseType = Renriren.Controls.LicenseManager.LicenseType
Imports LicenseAction = Renriren.Controls.LicenseManager.LicenseAction

Namespace Renriren.Controls
    ''' <summary>A tile: picture, translated header and compatible-families line; a click selects its tool.</summary>
    Public Class srvItem
        Inherits UserControl

        Public Class ServiceItemSelectedEventArgs
            Inherits EventArgs
            Public ProcessType As pgServicing.ProcessType
            Public Sub New(t As pgServicing.ProcessType)
                ProcessType = t
            End Sub
        End Class

        Public Event ServiceItemSelected As EventHandler(Of ServiceItemSelectedEventArgs)
        Public Event MouseWheelScrolled As MouseEventHandler
        Public Event Clicked As EventHandler

        Protected ReadOnly picImage As New System.Windows.Forms.PictureBox With {.Dock = DockStyle.Left, .Width = 100, .SizeMode = PictureBoxSizeMode.Zoom}
        Protected ReadOnly lblHeader As New System.Windows.Forms.Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 28, .Font = New Font("Segoe UI", 12.0!, FontStyle.Bold)}
        Protected ReadOnly lblDevices As New System.Windows.Forms.Label With {.Dock = DockStyle.Fill, .AutoSize = False}
        Private _ForcedText As String

        Public Property Header As String
        Public Property Devices As String
        Public Property LicenseType As LicenseType
        Public Property LicenseAction As LicenseAction
        Public Property ProcessType As pgServicing.ProcessType
        Public Property ButtonImage As Image
            Get
                Return picImage.Image
            End Get
            Set(value As Image)
                picImage.Image = value
            End Set
        End Property

        Public Sub New()
            Controls.Add(lblDevices)
            Controls.Add(lblHeader)
            Controls.Add(picImage)
            Cursor = Cursors.Hand
            For Each c As Control In {CType(Me, Control), picImage, lblHeader, lblDevices}
                AddHandler c.Click, Sub() PerformClick()
                AddHandler c.MouseWheel, Sub(s, e) RaiseEvent MouseWheelScrolled(Me, e)
            Next
        End Sub

        ''' <summary>Loads the translated texts (again on every call).</summary>
        Public Overridable Sub Init()
            lblHeader.Text = If(_ForcedText, AppGlobals.ActiveLanguage.LoadString(Header))
            lblDevices.Text = If(String.IsNullOrEmpty(Devices), "", AppGlobals.ActiveLanguage.LoadString(Devices))
        End Sub

        Public Sub PerformClick()
            RaiseEvent Clicked(Me, EventArgs.Empty)
            RaiseEvent ServiceItemSelected(Me, New ServiceItemSelectedEventArgs(ProcessType))
        End Sub

        Public Sub ForceImage(img As Image)
            ButtonImage = img
        End Sub

        Public Sub ForceText(text As String)
            _ForcedText = text
            lblHeader.Text = text
        End Sub
    End Class

    ''' <summary>A choice tile on a wizard page; Description is the translated body (Devices names its id).</summary>
    Public Class srvCustomItem
        Inherits srvItem

        Public Property Description As String
            Get
                Return lblDevices.Text
            End Get
            Set(value As String)
                lblDevices.Text = value
            End Set
        End Property
    End Class
End Namespace
