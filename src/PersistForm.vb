''' <summary>
''' Settings keys are the form's Name plus a suffix, e.g. "MainForm_Width", so forms sharing a Name
''' share stored values.
''' </summary>
Public Class PersistForm
    Private _strForm As System.Windows.Forms.Form
    ''' <summary>
    ''' Stays False until LoadSettings runs, so SaveSettings does nothing before then and cannot
    ''' overwrite stored values with the designer's defaults.
    ''' </summary>
    Private _bolIsLoaded As Boolean = False

    Public Sub New(ByVal theForm As System.Windows.Forms.Form)
        _strForm = theForm
    End Sub

    Public Property Form As System.Windows.Forms.Form
        Get
            Return _strForm
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            _strForm = value
        End Set
    End Property

    ''' <summary>
    ''' Load and apply the form's window state from the settings file. This can be called during construction so there's less flicker.
    ''' </summary>
    ''' <remarks>LoadSettings, LoadStateSetting, SaveSettings should all be wrapped in a try/catch to avoid crashes in the event of a settings file becoming corrupted.</remarks>
    Public Sub LoadStateSetting()
        On Error Resume Next
        _formStateLoad(_strForm)
    End Sub

    ''' <summary>
    ''' By default the window state is left for LoadStateSetting, so it can be applied earlier,
    ''' during construction.
    ''' </summary>
    Public Sub LoadSettings(Optional ByVal skipStateLoad As Boolean = True)
        On Error Resume Next
        ' Size is loaded before position because the centring fallback in _formPositionLoad uses
        ' the form's current Width and Height.
        _formSizeLoad(_strForm)
        _formPositionLoad(_strForm)
        If Not skipStateLoad Then
            _formStateLoad(_strForm)
        End If
        ' Set even if a load step failed, because On Error Resume Next carries on past errors.
        _bolIsLoaded = True
    End Sub

    Public Sub SaveSettings(Optional ByVal SaveSettingsToDisk As Boolean = False)
        On Error Resume Next
        If _bolIsLoaded Then
            _formPositionSave(_strForm)
            _formSizeSave(_strForm)
            _formStateSave(_strForm)

            ' Store is only called when asked; otherwise the values are only passed to SetOption.
            If SaveSettingsToDisk = True Then
                CustomConfig.Config.Store()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the forms width and height in the config file, based on the Form Name
    ''' </summary>
    ''' <param name="theForm">The form to save</param>
    Private Sub _formSizeSave(ByVal theForm As System.Windows.Forms.Form)
        Try
            ' Only the Normal size is saved, so closing while maximised or minimised keeps the
            ' last restored size.
            If theForm.WindowState = FormWindowState.Normal Then
                CustomConfig.Config.SetOption(theForm.Name & "_Width", theForm.Width)
                CustomConfig.Config.SetOption(theForm.Name & "_Height", theForm.Height)
            End If
        Catch ex As Exception
            MsgBox("Error saving form size for '" & theForm.Name & "': " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the form's state from the config file, based on the Form Name
    ''' </summary>
    ''' <param name="theForm">The form to load</param>
    Private Sub _formStateLoad(ByVal theForm As System.Windows.Forms.Form, Optional ByVal alwaysMinimise As Boolean = False)
        Try
            Dim WS As Integer
            If alwaysMinimise = True Then
                WS = FormWindowState.Minimized
                theForm.WindowState = WS
            Else
                ' Stored as the FormWindowState integer written by _formStateSave: 0 Normal, 1
                ' Minimized, 2 Maximized.
                WS = CustomConfig.Config.GetOption(theForm.Name & "_WindowState", "")
                theForm.WindowState = WS
            End If
            If WS = FormWindowState.Minimized Then
                ' A restored minimised state also hides the form.
                theForm.Hide()
            End If
        Catch ex As Exception
            theForm.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the form's state in the config file, based on the Form Name
    ''' </summary>
    ''' <param name="theForm">The form to save</param>
    Private Sub _formStateSave(ByVal theForm As System.Windows.Forms.Form)
        Try
            CustomConfig.Config.SetOption(theForm.Name & "_WindowState", CInt(theForm.WindowState))
        Catch ex As Exception
            theForm.ResumeLayout()
            MsgBox("Error saving form state for '" & theForm.Name & "': " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Loads and applied the form's size from the config file, based on the Form Name
    ''' </summary>
    ''' <param name="theForm">The form to load</param>
    Private Sub _formSizeLoad(ByVal theForm As System.Windows.Forms.Form, Optional theDefaultHeight As Long = -1, Optional theDefaultWidth As Long = -1)
        Try
            Dim strHeight As String
            Dim strWidth As String
            If theDefaultHeight = -1 Then
                strHeight = theForm.Height
            Else
                strHeight = theDefaultHeight
            End If
            If theDefaultWidth = -1 Then
                strWidth = theForm.Width
            Else
                strWidth = theDefaultWidth
            End If

            ' A stored -1 falls back to the default, or to the current height when no default is
            ' given.
            If CustomConfig.Config.GetOption(theForm.Name & "_Height", "-1") = -1 Then
                theForm.Height = strHeight
            Else
                theForm.Height = CustomConfig.Config.GetOption(theForm.Name & "_Height", "")
            End If
            If CustomConfig.Config.GetOption(theForm.Name & "_Width", "-1") = -1 Then
                theForm.Width = strWidth
            Else
                theForm.Width = CustomConfig.Config.GetOption(theForm.Name & "_Width", "")
            End If
        Catch ex As Exception
            theForm.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the forms position in the config file, based on the Form Name
    ''' </summary>
    ''' <param name="theForm">The form to save</param>
    Private Sub _formPositionSave(ByVal theForm As System.Windows.Forms.Form)
        Try
            ' Only Normal bounds are saved, for the same reason as in _formSizeSave.
            If theForm.WindowState = FormWindowState.Normal Then
                CustomConfig.Config.SetOption(theForm.Name & "_Left", theForm.Left)
                CustomConfig.Config.SetOption(theForm.Name & "_Top", theForm.Top)
            End If
        Catch ex As Exception
            MsgBox("Error saving form position for '" & theForm.Name & "': " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Loads and applied the form's position from the config file, based on the Form Name  
    ''' </summary>
    ''' <param name="theForm">The form to load</param>
    Private Sub _formPositionLoad(ByVal theForm As System.Windows.Forms.Form, Optional ByVal defaultLeft As Long = -1, Optional ByVal defaultTop As Long = -1, Optional ByVal overrideAutoFix As Boolean = False)
        Try
            Dim defLeft As Long
            Dim defTop As Long
            If defaultLeft = -1 Then
                ' Centres on the primary screen: a width of 1920 and a form of 800 gives 960 - 400
                ' = 560.
                defLeft = Screen.PrimaryScreen.Bounds.Width / 2 - theForm.Width / 2
            Else
                defLeft = defaultLeft
            End If
            If defaultTop = -1 Then
                defTop = Screen.PrimaryScreen.Bounds.Height / 2 - theForm.Height / 2
            Else
                defTop = defaultTop
            End If

            If CustomConfig.Config.GetOption(theForm.Name & "_Top", "-1") = -1 Then
                theForm.Top = defTop
            Else
                theForm.Top = CustomConfig.Config.GetOption(theForm.Name & "_Top", "")
            End If
            If CustomConfig.Config.GetOption(theForm.Name & "_Left", "-1") = -1 Then
                theForm.Left = defLeft
            Else
                theForm.Left = CustomConfig.Config.GetOption(theForm.Name & "_Left", "")
            End If

        Catch ex As Exception
        End Try
    End Sub
End Class
