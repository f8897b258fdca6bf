' Implements the host's plug-in contract for a user-account feature. The host calls Initialize,
' which reads the EnableUserAccounts setting. When it is on, Initialize adds a menu whose items
' open shared option, user and about forms. When it is off, the plug-in asks to be listed, and
' PerformAction opens the options form. Each opener recreates its shared form if an earlier close
' disposed it.
Imports System.Drawing
Imports System.Windows.Forms
Imports TLPlugins

''' <summary>
''' The options form maps its two radio buttons onto these values in My.Settings.LoginStyle.
''' </summary>
Public Enum LoginStyle
    List
    Tiles
End Enum
Public Class Plugin
    Implements TLPlugins.IPlugin

    Private Host As TLPlugins.IHost
    ''' <summary>
    ''' Stays False until Initialize runs, so AddToPluginList is meaningful only after that call.
    ''' </summary>
    Private blnAddToPluginList As Boolean = False
    ''' <summary>
    ''' These forms are shared by every Plugin instance. A shown form that was closed (and so disposed)
    ''' is replaced before it is shown again.
    ''' </summary>
    Friend Shared frmUsersOptions As New UserAccounts.frmUsersOptions
    Friend Shared dlgLogin As New UserAccounts.dlgLogin
    ''' <summary>
    ''' Three separate instances of one form type back different entry points, so the plug-in-list,
    ''' options and users windows can be open at once.
    ''' </summary>
    Friend Shared frmUsers As New UserAccounts.frmUsersOptions
    Friend Shared frmOptions As New UserAccounts.frmUsersOptions
    Friend Shared dlgAbout As New UserAccounts.dlgAbout

    Public ReadOnly Property AddToPluginList() As Boolean Implements IPlugin.AddToPluginList
        Get
            Return blnAddToPluginList
        End Get
    End Property

    Public ReadOnly Property Creator() As String Implements IPlugin.Creator
        Get
            Return "Ruben Hendriks"
        End Get
    End Property

    Public ReadOnly Property Description() As String Implements IPlugin.Description
        Get
            Return "Deze plugin voegt een gebruikerssysteem toe aan Teachlendar, waardoor het programma bruikbaar wordt voor meerdere gebruikers van één gebruikersaccount in Windows."
        End Get
    End Property

    Public ReadOnly Property HasForm() As Boolean Implements IPlugin.HasForm
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property Icon() As System.Drawing.Image Implements IPlugin.Icon
        Get
            Return frmUsersOptions.Icon.ToBitmap
        End Get
    End Property


    Public ReadOnly Property Version() As System.Version Implements IPlugin.Version
        Get
            Return My.Application.Info.Version
        End Get
    End Property

    Public ReadOnly Property Name() As String Implements IPlugin.Name
        Get
            Return frmUsersOptions.Text
        End Get
    End Property


    Public Sub Initialize(ByVal Host As IHost) Implements IPlugin.Initialize
        Me.Host = Host
        ' The setting is read only here, so a change saved from the options form takes effect at
        ' the next Initialize.
        If My.Settings.EnableUserAccounts = True Then
            Dim tsmiUsers As New ToolStripMenuItem(Name)
            tsmiUsers.DropDownItems.Add("Opties", Nothing, New EventHandler(AddressOf mnuOpties_Click))
            tsmiUsers.DropDownItems.Add("Gebruikers", Nothing, New EventHandler(AddressOf mnuGebruikers_Click))
            tsmiUsers.DropDownItems.Add(New ToolStripSeparator)
            tsmiUsers.DropDownItems.Add("Help", Nothing, New EventHandler(AddressOf mnuHelp_Click))
            tsmiUsers.DropDownItems.Add("Info", Nothing, New EventHandler(AddressOf mnuInfo_Click))

            Me.Host.AddMenu(tsmiUsers)
            ' With the menu added, the plug-in stays out of the plug-in list, which is the other
            ' route to the options form.
            blnAddToPluginList = False
        Else
            blnAddToPluginList = True
        End If
    End Sub

    Public Sub PerformAction() Implements IPlugin.PerformAction
        ' Closing a form shown with Show disposes it, and showing a disposed form throws, so a new
        ' instance replaces it first.
        If frmUsersOptions.IsDisposed Then
            frmUsersOptions = New UserAccounts.frmUsersOptions
        End If
        frmUsersOptions.Show()
    End Sub

    Private Sub mnuOpties_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If frmOptions.IsDisposed Then
            frmOptions = New UserAccounts.frmUsersOptions
        End If
        frmOptions.Show()
    End Sub
    Private Sub mnuInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If dlgAbout.IsDisposed Then
            dlgAbout = New UserAccounts.dlgAbout
        End If
        dlgAbout.Show()
    End Sub

    Private Sub mnuHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        MessageBox.Show("Help niet beschikbaar.")
    End Sub

    Private Sub mnuGebruikers_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If frmUsers.IsDisposed Then
            frmUsers = New UserAccounts.frmUsersOptions
        End If
        ' Selecting the users tab before Show opens the form on that tab; an instance that is
        ' still open is switched to it as well.
        frmUsers.TabControl1.SelectedTab = frmUsers.tabGebruikers
        frmUsers.Show()
    End Sub
End Class
