' Edits the five user names of a Harmony device's configuration and which one is selected. Init
' copies User1 to User5 into text boxes and checks the radio button for the zero-based
' SelectedUser. For HWEL devices, Init hides every row except the selected one. A shared
' CheckedChanged handler keeps a single button checked. ToDataStructure writes the texts back and
' stores the checked button's position minus one. The indexed properties map positions 1 to 5 onto
' the numbered controls and return Nothing for any other index.
Imports PortablesPro.AppGlobalsModule
Imports Renriren.Device
Imports Renriren.Controls

Public Class confHarmonyUsers
    Inherits Crowcon.Controls.ConfigSection


    ''' <summary>
    ''' Narrows the inherited Device to Harmony on return, so it depends on Device actually being a
    ''' Harmony.
    ''' </summary>
    Private ReadOnly Property Harmony() As Harmony
        Get
            Return Device
        End Get
    End Property

    ' Give access to the labels array
    Private ReadOnly Property lblUser(ByVal idx) As Crowcon.Controls.Label
        Get
            ' Only indexes 1 to 5 give a control, so loops elsewhere run exactly 1 To 5.
            Select Case idx
                Case 1
                    Return lblUser1
                Case 2
                    Return lblUser2
                Case 3
                    Return lblUser3
                Case 4
                    Return lblUser4
                Case 5
                    Return lblUser5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property radUser(ByVal idx) As Crowcon.Controls.RadioButton
        Get
            Select Case idx
                Case 1
                    Return radUser1
                Case 2
                    Return radUser2
                Case 3
                    Return radUser3
                Case 4
                    Return radUser4
                Case 5
                    Return radUser5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Private ReadOnly Property txtUser(ByVal idx) As Crowcon.Controls.TextBox
        Get
            Select Case idx
                Case 1
                    Return txtUser1
                Case 2
                    Return txtUser2
                Case 3
                    Return txtUser3
                Case 4
                    Return txtUser4
                Case 5
                    Return txtUser5
                Case Else
                    Return Nothing
            End Select
        End Get
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

        With Harmony.HarmonyConfiguration
            txtUser1.InitValue(.User1, Nothing)
            txtUser2.InitValue(.User2, Nothing)
            txtUser3.InitValue(.User3, Nothing)
            txtUser4.InitValue(.User4, Nothing)
            txtUser5.InitValue(.User5, Nothing)

            For i As Integer = 1 To 5
                ' Example: SelectedUser 2 gives True only at i = 3, so radUser3 is checked and the
                ' rest cleared.
                radUser(i).Checked = i = .SelectedUser + 1 ' "Selected" is zero-based
            Next

            If Harmony.Type = DeviceType.HWEL Then
                lblActive.Visible = False
                ' Only show selected user
                For i As Integer = 1 To 5
                    ' Every visible row then carries the plain "User" text instead of a numbered
                    ' label.
                    lblUser(i).Text = LoadStr("User")
                    lblUser(i).Visible = i = .SelectedUser + 1
                    radUser(i).Visible = i = .SelectedUser + 1
                    txtUser(i).Visible = i = .SelectedUser + 1
                Next
            End If

            ' Setting Checked above flags the control as changed, so this clears it and loading is
            ' not taken as an edit; it needs SelectedUser in 0 to 4.
            radUser(.SelectedUser + 1).IsChanged = False ' Init (last) changed to False
        End With
    End Sub

    Private Sub radUser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles radUser1.CheckedChanged, _
            radUser2.CheckedChanged, _
            radUser3.CheckedChanged, _
            radUser4.CheckedChanged, _
            radUser5.CheckedChanged
        Dim i As Integer

        ' Unchecking the other buttons raises this handler again with Checked False, which does
        ' nothing, so the cascade stops after one pass.
        If CType(sender, Crowcon.Controls.RadioButton).Checked Then
            For i = 1 To 5
                If Not radUser(i) Is sender Then
                    radUser(i).Checked = False
                End If
            Next

        End If
    End Sub


    Public Overrides Sub ToDataStructure()
        Dim i As Integer
        Dim selectedUser As Integer = 0

        ' "Selected" is zero-based
        With Harmony.HarmonyConfiguration
            ' The first checked button wins; if none is checked, selectedUser stays 0, meaning
            ' User1. Example: radUser4 checked gives 3.
            For i = 1 To 5
                If radUser(i).Checked = True Then
                    selectedUser = i - 1
                    Exit For
                End If
            Next

            .User1 = txtUser1.Text
            .User2 = txtUser2.Text
            .User3 = txtUser3.Text
            .User4 = txtUser4.Text
            .User5 = txtUser5.Text
            ' The result is 0 to 4, so narrowing to Short cannot overflow.
            .SelectedUser = CType(selectedUser, Short)
        End With
    End Sub

End Class
