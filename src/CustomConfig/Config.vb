Option Strict On


Namespace CustomConfig

    Public Class Config


        Private Shared DSoptions As DataSet
        Private Shared mConfigFileName As String

        Public Shared ReadOnly Property ConfigFileName() As String
            Get
                Return mConfigFileName
            End Get
        End Property

        ''' <summary>
        ''' Must run before any other member, since the others use DSoptions.
        ''' </summary>
        Public Shared Sub Initialize(ByVal ConfigFile As String)
            mConfigFileName = ConfigFile
            DSoptions = New DataSet("ConfigOpt")
            ' Reading the file back relies on the "ConfigValues" table written by WriteXml.
            If System.IO.File.Exists(ConfigFile) Then
                'load our existing config file
                DSoptions.ReadXml(ConfigFile)
            End If
            ' A file stored with no options holds no table, so it gets a new one as a new file does.
            If DSoptions.Tables("ConfigValues") Is Nothing Then
                'make a brand new one
                Dim dtOptions As New DataTable("ConfigValues")
                dtOptions.Columns.Add("OptionName", System.Type.GetType("System.String"))
                dtOptions.Columns.Add("OptionValue", System.Type.GetType("System.String"))

                DSoptions.Tables.Add(dtOptions)
            End If

            'set the primary key on the option name
            Dim myPk(1) As DataColumn
            myPk(0) = DSoptions.Tables("ConfigValues").Columns("OptionName")
            ' The primary key lets Rows.Find look up by name. Option names must be unique in a
            ' loaded file, or setting the key fails.
            DSoptions.Tables("ConfigValues").PrimaryKey = myPk

        End Sub

        ''' <summary>
        ''' saves the config set
        ''' </summary>
        ''' <remarks></remarks>
        Public Shared Sub Store()
            Store(mConfigFileName)
        End Sub

        ''' <summary>
        ''' Saves the config set to an alternative file name
        ''' </summary>
        ''' <param name="ConfigFile">Filename to save as</param>
        ''' <remarks></remarks>
        Public Shared Sub Store(ByVal ConfigFile As String)
            ' Later calls to Store() with no argument save to this new name.
            mConfigFileName = ConfigFile
            DSoptions.WriteXml(ConfigFile)
        End Sub


        ''' <summary>
        ''' Take an option name and return a value, and set a default value if there is no option value set
        ''' </summary>
        ''' <param name="OptionName">Option to check</param>
        ''' <param name="DefaultValue">Value for option if it is not already set</param>
        ''' <returns>Option Value</returns>
        ''' <remarks></remarks>
        Public Shared Function GetOption(ByVal OptionName As String, Optional ByVal DefaultValue As String = "") As String
            Dim drOpt As System.Data.DataRow = DSoptions.Tables("ConfigValues").Rows.Find(OptionName)

            If Not drOpt Is Nothing Then
                Return CStr(drOpt("OptionValue"))
            Else
                ' A missing option is added in memory with its default value. It reaches disk only
                ' on the next Store.
                SetOption(OptionName, DefaultValue)
                Return DefaultValue
            End If
        End Function

        ''' <summary>
        ''' Sets an option
        ''' </summary>
        ''' <param name="OptionName">Name of option to set</param>
        ''' <param name="OptionValue">Value to set option to</param>
        ''' <remarks></remarks>
        Public Shared Sub SetOption(ByVal OptionName As String, ByVal OptionValue As String)
            Dim drOpt As System.Data.DataRow = DSoptions.Tables("ConfigValues").Rows.Find(OptionName)

            If Not drOpt Is Nothing Then
                drOpt("OptionValue") = OptionValue
            Else
                'add a new record
                Dim drNewItem As System.Data.DataRow = DSoptions.Tables("ConfigValues").NewRow()
                drNewItem("OptionName") = OptionName
                drNewItem("OptionValue") = OptionValue
                DSoptions.Tables("ConfigValues").Rows.Add(drNewItem)
            End If
        End Sub
    End Class

End Namespace
