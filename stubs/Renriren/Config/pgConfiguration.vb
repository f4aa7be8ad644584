' Stand-in for the framework's pgConfiguration: the side-bar page that hosts one family ConfigPage
' (configuration or sensors) with its scroll bar and the Write / Save copy / Load commands.
Namespace Renriren.Controls
    ''' <summary>
    ''' Wires the Write, Save copy and Load buttons to the ConfigPage held in ActiveConfigPage, and
    ''' each returns False or does nothing when no page is set. A cancelled dlgChoose gives Nothing,
    ''' so SaveCopy rejects the blank name and LoadFrom returns. Unless the device is this page's
    ''' own, LoadFrom first reads a virtual Portable's configuration from the database. Load lists
    ''' the virtual devices of this device's type, each shown by its record name, or by type and
    ''' serial when that is Nothing.
    ''' </summary>
    Public Class pgConfiguration
        Inherits Page

        Public Property First As Boolean = True
        Public Property ActiveConfigPage As ConfigPage
        Public ReadOnly pnlCommands As New System.Windows.Forms.FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 40, .Name = "pnlCommands"}
        Public ReadOnly btnWrite As New Button With {.Identifier = "Write", .AutoSize = True, .Name = "btnWrite"}
        Public ReadOnly btnSaveCopy As New Button With {.Identifier = "SaveCopy", .AutoSize = True, .Name = "btnSaveCopy"}
        Public ReadOnly btnLoad As New Button With {.Identifier = "LoadConfig", .AutoSize = True, .Name = "btnLoad"}
        Public ReadOnly pnlSections As New System.Windows.Forms.Panel With {.Dock = DockStyle.Fill, .Name = "pnlSections"}
        Public ReadOnly scrVertical As New ScrollBar With {.Dock = DockStyle.Right, .Name = "scrVertical"}

        ''' <summary>The page title id.</summary>
        Public Overridable ReadOnly Property HeaderID As String
            Get
                Return "Configuration"
            End Get
        End Property

        Public Sub New()
            Identifier = HeaderID
            pnlCommands.Controls.AddRange({btnWrite, btnSaveCopy, btnLoad})
            Controls.AddRange({pnlSections, scrVertical, pnlCommands})
            AddHandler btnWrite.Click, Sub() Write()
            AddHandler btnSaveCopy.Click, Sub() SaveCopy(AskName())
            AddHandler btnLoad.Click, Sub() LoadFrom(AskSource())
        End Sub

        Public Sub SetButtonsEnabled(enabled As Boolean)
            pnlCommands.Enabled = enabled
        End Sub

        ''' <summary>Writes the changed sections to the instrument (or the stored record).</summary>
        Public Function Write() As Boolean
            If ActiveConfigPage Is Nothing Then Return False
            Return ActiveConfigPage.WriteToActive()
        End Function

        ''' <summary>Saves what the page shows as a virtual device called name.</summary>
        Public Function SaveCopy(name As String) As Boolean
            If ActiveConfigPage Is Nothing OrElse String.IsNullOrWhiteSpace(name) Then Return False
            Return ActiveConfigPage.WriteCopyToDatabase(name.Trim())
        End Function

        ''' <summary>Shows another device's (or saved copy's) settings in the page.</summary>
        Public Sub LoadFrom(dev As Renriren.Device.Device)
            If ActiveConfigPage Is Nothing OrElse dev Is Nothing Then Return
            If Not dev.Equals(Device) AndAlso TypeOf dev Is Renriren.Device.Portable AndAlso CType(dev, Renriren.Device.Portable).IsVirtual Then
                CType(dev, Renriren.Device.Portable).Configuration.ReadFromDatabase()
            End If
            ActiveConfigPage.LoadConfig(dev)
        End Sub

        ''' <summary>The devices whose settings can be loaded: the saved copies of this family.</summary>
        Public Overridable Function GetLoadSources() As List(Of Renriren.Device.Device)
            Return Renriren.Device.DeviceFactory.GetVirtualDevices().Where(Function(d) d.Type = Device.Type).Cast(Of Renriren.Device.Device).ToList()
        End Function

        Private Function AskName() As String
            Using dlg As New dlgChoose(AppGlobals.ActiveLanguage.LoadString("SaveCopy"), Nothing)
                Return If(dlg.ShowDialog(Me) = DialogResult.OK, dlg.cmbChoice.Text, Nothing)
            End Using
        End Function

        Private Function AskSource() As Renriren.Device.Device
            Using dlg As New dlgChoose(AppGlobals.ActiveLanguage.LoadString("LoadConfig"), GetLoadSources())
                Return If(dlg.ShowDialog(Me) = DialogResult.OK, dlg.cmbChoice.SelectedItem, Nothing)
            End Using
        End Function
    End Class

    ''' <summary>Asks for a name (items Nothing) or a choice from a list.</summary>
    Public Class dlgChoose
        Inherits Dialog
        Public ReadOnly cmbChoice As New System.Windows.Forms.ComboBox With {.Dock = DockStyle.Top}
        Public ReadOnly btnOK As New System.Windows.Forms.Button With {.Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}

        Public Sub New(title As String, items As IEnumerable(Of Object))
            Text = title
            Size = New Size(360, 130)
            btnOK.Text = AppGlobals.ActiveLanguage.LoadString("OK")
            If items IsNot Nothing Then
                cmbChoice.DropDownStyle = ComboBoxStyle.DropDownList
                cmbChoice.FormattingEnabled = True
                AddHandler cmbChoice.Format, Sub(s, e)
                                                 Dim d = TryCast(e.ListItem, Renriren.Device.Portable)
                                                 If d IsNot Nothing Then e.Value = If(d.RecordName, d.Type.ToString() & " " & d.Serial)
                                             End Sub
                cmbChoice.Items.AddRange(items.ToArray())
            End If
            pnlDialog.Controls.AddRange({cmbChoice, btnOK})
            AcceptButton = btnOK
        End Sub
    End Class
End Namespace
