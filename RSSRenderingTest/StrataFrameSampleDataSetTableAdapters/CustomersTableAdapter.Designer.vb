Option Strict Off
Option Explicit On

Namespace StrataFrameSampleDataSetTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class CustomersTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Customers"
            tableMapping.ColumnMappings.Add("cust_pk", "cust_pk")
            tableMapping.ColumnMappings.Add("cust_Company", "cust_Company")
            tableMapping.ColumnMappings.Add("cust_Prefix", "cust_Prefix")
            tableMapping.ColumnMappings.Add("cust_FirstName", "cust_FirstName")
            tableMapping.ColumnMappings.Add("cust_MiddleName", "cust_MiddleName")
            tableMapping.ColumnMappings.Add("cust_LastName", "cust_LastName")
            tableMapping.ColumnMappings.Add("cust_Suffix", "cust_Suffix")
            tableMapping.ColumnMappings.Add("cust_Address1", "cust_Address1")
            tableMapping.ColumnMappings.Add("cust_Address2", "cust_Address2")
            tableMapping.ColumnMappings.Add("cust_City", "cust_City")
            tableMapping.ColumnMappings.Add("cust_State", "cust_State")
            tableMapping.ColumnMappings.Add("cust_Postal", "cust_Postal")
            tableMapping.ColumnMappings.Add("cust_Country", "cust_Country")
            tableMapping.ColumnMappings.Add("cust_Email", "cust_Email")
            tableMapping.ColumnMappings.Add("cust_PhoneDay", "cust_PhoneDay")
            tableMapping.ColumnMappings.Add("cust_PhoneDayType", "cust_PhoneDayType")
            tableMapping.ColumnMappings.Add("cust_PhoneNight", "cust_PhoneNight")
            tableMapping.ColumnMappings.Add("cust_PhoneNightType", "cust_PhoneNightType")
            tableMapping.ColumnMappings.Add("cust_Created", "cust_Created")
            tableMapping.ColumnMappings.Add("cust_Version", "cust_Version")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM [dbo].[Customers] WHERE (([cust_pk] = @Original_cust_pk) AND ([cust_"& _ 
                "Company] = @Original_cust_Company) AND ([cust_Prefix] = @Original_cust_Prefix) A"& _ 
                "ND ([cust_FirstName] = @Original_cust_FirstName) AND ([cust_MiddleName] = @Origi"& _ 
                "nal_cust_MiddleName) AND ([cust_LastName] = @Original_cust_LastName) AND ([cust_"& _ 
                "Suffix] = @Original_cust_Suffix) AND ([cust_Address1] = @Original_cust_Address1) "& _ 
                "AND ([cust_Address2] = @Original_cust_Address2) AND ([cust_City] = @Original_cus"& _ 
                "t_City) AND ([cust_State] = @Original_cust_State) AND ([cust_Postal] = @Original"& _ 
                "_cust_Postal) AND ([cust_Country] = @Original_cust_Country) AND ([cust_Email] = "& _ 
                "@Original_cust_Email) AND ([cust_PhoneDay] = @Original_cust_PhoneDay) AND ([cust"& _ 
                "_PhoneDayType] = @Original_cust_PhoneDayType) AND ([cust_PhoneNight] = @Original"& _ 
                "_cust_PhoneNight) AND ([cust_PhoneNightType] = @Original_cust_PhoneNightType) AN"& _ 
                "D ([cust_Created] = @Original_cust_Created) AND ([cust_Version] = @Original_cust"& _ 
                "_Version))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_pk", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_pk", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Company", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Company", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Prefix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Prefix", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_FirstName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_FirstName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_MiddleName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_MiddleName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_LastName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_LastName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Suffix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Suffix", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Address1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Address1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Address2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Address2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_City", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_City", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_State", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_State", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Postal", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Postal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Country", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Country", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Email", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Email", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_PhoneDay", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneDay", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_PhoneDayType", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneDayType", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_PhoneNight", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneNight", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_PhoneNightType", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneNightType", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Created", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Created", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.DeleteCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Version", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Version", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO [dbo].[Customers] ([cust_Company], [cust_Prefix], [cust_FirstName], "& _ 
                "[cust_MiddleName], [cust_LastName], [cust_Suffix], [cust_Address1], [cust_Addres"& _ 
                "s2], [cust_City], [cust_State], [cust_Postal], [cust_Country], [cust_Email], [cu"& _ 
                "st_PhoneDay], [cust_PhoneDayType], [cust_PhoneNight], [cust_PhoneNightType], [cu"& _ 
                "st_Created], [cust_Version]) VALUES (@cust_Company, @cust_Prefix, @cust_FirstName"& _ 
                ", @cust_MiddleName, @cust_LastName, @cust_Suffix, @cust_Address1, @cust_Address2"& _ 
                ", @cust_City, @cust_State, @cust_Postal, @cust_Country, @cust_Email, @cust_Phone"& _ 
                "Day, @cust_PhoneDayType, @cust_PhoneNight, @cust_PhoneNightType, @cust_Created, "& _ 
                "@cust_Version);"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT cust_pk, cust_Company, cust_Pre"& _ 
                "fix, cust_FirstName, cust_MiddleName, cust_LastName, cust_Suffix, cust_Address1,"& _ 
                " cust_Address2, cust_City, cust_State, cust_Postal, cust_Country, cust_Email, cu"& _ 
                "st_PhoneDay, cust_PhoneDayType, cust_PhoneNight, cust_PhoneNightType, cust_Creat"& _ 
                "ed, cust_Version FROM Customers WHERE (cust_pk = SCOPE_IDENTITY())"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Company", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Company", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Prefix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Prefix", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_FirstName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_FirstName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_MiddleName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_MiddleName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_LastName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_LastName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Suffix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Suffix", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Address1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Address1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Address2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Address2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_City", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_City", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_State", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_State", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Postal", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Postal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Country", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Country", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Email", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Email", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_PhoneDay", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneDay", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_PhoneDayType", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneDayType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_PhoneNight", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneNight", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_PhoneNightType", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneNightType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Created", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Created", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.InsertCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Version", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Version", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand = New Global.System.Data.SqlClient.SqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE [dbo].[Customers] SET [cust_Company] = @cust_Company, [cust_Prefix] = @cu"& _ 
                "st_Prefix, [cust_FirstName] = @cust_FirstName, [cust_MiddleName] = @cust_MiddleN"& _ 
                "ame, [cust_LastName] = @cust_LastName, [cust_Suffix] = @cust_Suffix, [cust_Addres"& _ 
                "s1] = @cust_Address1, [cust_Address2] = @cust_Address2, [cust_City] = @cust_City"& _ 
                ", [cust_State] = @cust_State, [cust_Postal] = @cust_Postal, [cust_Country] = @cus"& _ 
                "t_Country, [cust_Email] = @cust_Email, [cust_PhoneDay] = @cust_PhoneDay, [cust_Ph"& _ 
                "oneDayType] = @cust_PhoneDayType, [cust_PhoneNight] = @cust_PhoneNight, [cust_Ph"& _ 
                "oneNightType] = @cust_PhoneNightType, [cust_Created] = @cust_Created, [cust_Vers"& _ 
                "ion] = @cust_Version WHERE (([cust_pk] = @Original_cust_pk) AND ([cust_Company] "& _ 
                "= @Original_cust_Company) AND ([cust_Prefix] = @Original_cust_Prefix) AND ([cust"& _ 
                "_FirstName] = @Original_cust_FirstName) AND ([cust_MiddleName] = @Original_cust_"& _ 
                "MiddleName) AND ([cust_LastName] = @Original_cust_LastName) AND ([cust_Suffix] ="& _ 
                " @Original_cust_Suffix) AND ([cust_Address1] = @Original_cust_Address1) AND ([cu"& _ 
                "st_Address2] = @Original_cust_Address2) AND ([cust_City] = @Original_cust_City) "& _ 
                "AND ([cust_State] = @Original_cust_State) AND ([cust_Postal] = @Original_cust_Po"& _ 
                "stal) AND ([cust_Country] = @Original_cust_Country) AND ([cust_Email] = @Origina"& _ 
                "l_cust_Email) AND ([cust_PhoneDay] = @Original_cust_PhoneDay) AND ([cust_PhoneDa"& _ 
                "yType] = @Original_cust_PhoneDayType) AND ([cust_PhoneNight] = @Original_cust_Pho"& _ 
                "neNight) AND ([cust_PhoneNightType] = @Original_cust_PhoneNightType) AND ([cust_"& _ 
                "Created] = @Original_cust_Created) AND ([cust_Version] = @Original_cust_Version)"& _ 
                ");"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"SELECT cust_pk, cust_Company, cust_Prefix, cust_FirstName, cu"& _ 
                "st_MiddleName, cust_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_Ci"& _ 
                "ty, cust_State, cust_Postal, cust_Country, cust_Email, cust_PhoneDay, cust_Phone"& _ 
                "DayType, cust_PhoneNight, cust_PhoneNightType, cust_Created, cust_Version FROM C"& _ 
                "ustomers WHERE (cust_pk = @cust_pk)"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Company", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Company", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Prefix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Prefix", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_FirstName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_FirstName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_MiddleName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_MiddleName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_LastName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_LastName", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Suffix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Suffix", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Address1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Address1", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Address2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Address2", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_City", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_City", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_State", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_State", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Postal", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Postal", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Country", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Country", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Email", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Email", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_PhoneDay", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneDay", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_PhoneDayType", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneDayType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_PhoneNight", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneNight", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_PhoneNightType", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneNightType", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Created", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Created", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_Version", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Version", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_pk", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_pk", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Company", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Company", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Prefix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Prefix", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_FirstName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_FirstName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_MiddleName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_MiddleName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_LastName", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_LastName", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Suffix", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Suffix", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Address1", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Address1", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Address2", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Address2", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_City", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_City", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_State", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_State", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Postal", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Postal", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Country", Global.System.Data.SqlDbType.NVarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Country", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Email", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Email", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_PhoneDay", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneDay", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_PhoneDayType", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneDayType", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_PhoneNight", Global.System.Data.SqlDbType.VarChar, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneNight", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_PhoneNightType", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_PhoneNightType", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Created", Global.System.Data.SqlDbType.DateTime, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Created", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@Original_cust_Version", Global.System.Data.SqlDbType.Int, 0, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_Version", Global.System.Data.DataRowVersion.Original, false, Nothing, "", "", ""))
            Me._adapter.UpdateCommand.Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@cust_pk", Global.System.Data.SqlDbType.Int, 4, Global.System.Data.ParameterDirection.Input, 0, 0, "cust_pk", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Settings.Default.StrataFrameSampleConnectionString
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(7) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT cust_pk, cust_Company, cust_Prefix, cust_FirstName, cust_MiddleName, cust"& _ 
                "_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_City, cust_State, cus"& _ 
                "t_Postal, cust_Country, cust_Email, cust_PhoneDay, cust_PhoneDayType, cust_Phone"& _ 
                "Night, cust_PhoneNightType, cust_Created, cust_Version FROM dbo.Customers"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            Me._commandCollection(1).CommandText = "SELECT TOP 20000 cust_pk, cust_Company, cust_Prefix, cust_FirstName, cust_MiddleN"& _ 
                "ame, cust_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_City, cust_S"& _ 
                "tate, cust_Postal, cust_Country, cust_Email, cust_PhoneDay, cust_PhoneDayType, c"& _ 
                "ust_PhoneNight, cust_PhoneNightType, cust_Created, cust_Version FROM dbo.Custome"& _ 
                "rs"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(2) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(2).Connection = Me.Connection
            Me._commandCollection(2).CommandText = "SELECT TOP 10000 cust_pk, cust_Company, cust_Prefix, cust_FirstName, cust_MiddleN"& _ 
                "ame, cust_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_City, cust_S"& _ 
                "tate, cust_Postal, cust_Country, cust_Email, cust_PhoneDay, cust_PhoneDayType, c"& _ 
                "ust_PhoneNight, cust_PhoneNightType, cust_Created, cust_Version FROM dbo.Custome"& _ 
                "rs"
            Me._commandCollection(2).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(3) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(3).Connection = Me.Connection
            Me._commandCollection(3).CommandText = "SELECT TOP 1000  cust_pk, cust_Company, cust_Prefix, cust_FirstName, cust_MiddleN"& _ 
                "ame, cust_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_City, cust_S"& _ 
                "tate, cust_Postal, cust_Country, cust_Email, cust_PhoneDay, cust_PhoneDayType, c"& _ 
                "ust_PhoneNight, cust_PhoneNightType, cust_Created, cust_Version FROM dbo.Custome"& _ 
                "rs"
            Me._commandCollection(3).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(4) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(4).Connection = Me.Connection
            Me._commandCollection(4).CommandText = "SELECT TOP 100 cust_pk, cust_Company, cust_Prefix, cust_FirstName, cust_MiddleNam"& _ 
                "e, cust_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_City, cust_Stat"& _ 
                "e, cust_Postal, cust_Country, cust_Email, cust_PhoneDay, cust_PhoneDayType, cust"& _ 
                "_PhoneNight, cust_PhoneNightType, cust_Created, cust_Version FROM dbo.Customers"
            Me._commandCollection(4).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(5) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(5).Connection = Me.Connection
            Me._commandCollection(5).CommandText = "SELECT TOP 15000 cust_pk, cust_Company, cust_Prefix, cust_FirstName, cust_MiddleN"& _ 
                "ame, cust_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_City, cust_S"& _ 
                "tate, cust_Postal, cust_Country, cust_Email, cust_PhoneDay, cust_PhoneDayType, c"& _ 
                "ust_PhoneNight, cust_PhoneNightType, cust_Created, cust_Version FROM dbo.Custome"& _ 
                "rs"
            Me._commandCollection(5).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(6) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(6).Connection = Me.Connection
            Me._commandCollection(6).CommandText = "SELECT TOP 20000  cust_pk, cust_Company, cust_Prefix, cust_FirstName, cust_Middle"& _ 
                "Name, cust_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_City, cust_"& _ 
                "State, cust_Postal, cust_Country, cust_Email, cust_PhoneDay, cust_PhoneDayType, "& _ 
                "cust_PhoneNight, cust_PhoneNightType, cust_Created, cust_Version FROM dbo.Custom"& _ 
                "ers"
            Me._commandCollection(6).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(7) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(7).Connection = Me.Connection
            Me._commandCollection(7).CommandText = "SELECT TOP 10 cust_pk, cust_Company, cust_Prefix, cust_FirstName, cust_MiddleName"& _ 
                ", cust_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_City, cust_Stat"& _ 
                "e, cust_Postal, cust_Country, cust_Email, cust_PhoneDay, cust_PhoneDayType, cust"& _ 
                "_PhoneNight, cust_PhoneNightType, cust_Created, cust_Version FROM dbo.Customers"
            Me._commandCollection(7).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As StrataFrameSampleDataSet.CustomersDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As StrataFrameSampleDataSet.CustomersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As StrataFrameSampleDataSet.CustomersDataTable = New StrataFrameSampleDataSet.CustomersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillBy(ByVal dataTable As StrataFrameSampleDataSet.CustomersDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetDataBy() As StrataFrameSampleDataSet.CustomersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            Dim dataTable As StrataFrameSampleDataSet.CustomersDataTable = New StrataFrameSampleDataSet.CustomersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillTop10000By(ByVal dataTable As StrataFrameSampleDataSet.CustomersDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetTop10000DataBy() As StrataFrameSampleDataSet.CustomersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(2)
            Dim dataTable As StrataFrameSampleDataSet.CustomersDataTable = New StrataFrameSampleDataSet.CustomersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillTop1000By(ByVal dataTable As StrataFrameSampleDataSet.CustomersDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetTop1000DataBy() As StrataFrameSampleDataSet.CustomersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(3)
            Dim dataTable As StrataFrameSampleDataSet.CustomersDataTable = New StrataFrameSampleDataSet.CustomersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillTop100By(ByVal dataTable As StrataFrameSampleDataSet.CustomersDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetTop100DataBy() As StrataFrameSampleDataSet.CustomersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(4)
            Dim dataTable As StrataFrameSampleDataSet.CustomersDataTable = New StrataFrameSampleDataSet.CustomersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillTop15000By(ByVal dataTable As StrataFrameSampleDataSet.CustomersDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetTop15000DataBy() As StrataFrameSampleDataSet.CustomersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(5)
            Dim dataTable As StrataFrameSampleDataSet.CustomersDataTable = New StrataFrameSampleDataSet.CustomersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FillTOP20000By(ByVal dataTable As StrataFrameSampleDataSet.CustomersDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetTop20000DataBy1() As StrataFrameSampleDataSet.CustomersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(6)
            Dim dataTable As StrataFrameSampleDataSet.CustomersDataTable = New StrataFrameSampleDataSet.CustomersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, false)>  _
        Public Overloads Overridable Function FilTop10By(ByVal dataTable As StrataFrameSampleDataSet.CustomersDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], false)>  _
        Public Overloads Overridable Function GetTop10DataBy() As StrataFrameSampleDataSet.CustomersDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(7)
            Dim dataTable As StrataFrameSampleDataSet.CustomersDataTable = New StrataFrameSampleDataSet.CustomersDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As StrataFrameSampleDataSet.CustomersDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As StrataFrameSampleDataSet) As Integer
            Return Me.Adapter.Update(dataSet, "Customers")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal Original_cust_pk As Integer, ByVal Original_cust_Company As String, ByVal Original_cust_Prefix As String, ByVal Original_cust_FirstName As String, ByVal Original_cust_MiddleName As String, ByVal Original_cust_LastName As String, ByVal Original_cust_Suffix As String, ByVal Original_cust_Address1 As String, ByVal Original_cust_Address2 As String, ByVal Original_cust_City As String, ByVal Original_cust_State As String, ByVal Original_cust_Postal As String, ByVal Original_cust_Country As String, ByVal Original_cust_Email As String, ByVal Original_cust_PhoneDay As String, ByVal Original_cust_PhoneDayType As Integer, ByVal Original_cust_PhoneNight As String, ByVal Original_cust_PhoneNightType As Integer, ByVal Original_cust_Created As Date, ByVal Original_cust_Version As Integer) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(Original_cust_pk,Integer)
            If (Original_cust_Company Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Company")
            Else
                Me.Adapter.DeleteCommand.Parameters(1).Value = CType(Original_cust_Company,String)
            End If
            If (Original_cust_Prefix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Prefix")
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(Original_cust_Prefix,String)
            End If
            If (Original_cust_FirstName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_FirstName")
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(Original_cust_FirstName,String)
            End If
            If (Original_cust_MiddleName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_MiddleName")
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(Original_cust_MiddleName,String)
            End If
            If (Original_cust_LastName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_LastName")
            Else
                Me.Adapter.DeleteCommand.Parameters(5).Value = CType(Original_cust_LastName,String)
            End If
            If (Original_cust_Suffix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Suffix")
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(Original_cust_Suffix,String)
            End If
            If (Original_cust_Address1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Address1")
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(Original_cust_Address1,String)
            End If
            If (Original_cust_Address2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Address2")
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(Original_cust_Address2,String)
            End If
            If (Original_cust_City Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_City")
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(Original_cust_City,String)
            End If
            If (Original_cust_State Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_State")
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(Original_cust_State,String)
            End If
            If (Original_cust_Postal Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Postal")
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(Original_cust_Postal,String)
            End If
            If (Original_cust_Country Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Country")
            Else
                Me.Adapter.DeleteCommand.Parameters(12).Value = CType(Original_cust_Country,String)
            End If
            If (Original_cust_Email Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Email")
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(Original_cust_Email,String)
            End If
            If (Original_cust_PhoneDay Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_PhoneDay")
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(Original_cust_PhoneDay,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(15).Value = CType(Original_cust_PhoneDayType,Integer)
            If (Original_cust_PhoneNight Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_PhoneNight")
            Else
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(Original_cust_PhoneNight,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(17).Value = CType(Original_cust_PhoneNightType,Integer)
            Me.Adapter.DeleteCommand.Parameters(18).Value = CType(Original_cust_Created,Date)
            Me.Adapter.DeleteCommand.Parameters(19).Value = CType(Original_cust_Version,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal cust_Company As String, ByVal cust_Prefix As String, ByVal cust_FirstName As String, ByVal cust_MiddleName As String, ByVal cust_LastName As String, ByVal cust_Suffix As String, ByVal cust_Address1 As String, ByVal cust_Address2 As String, ByVal cust_City As String, ByVal cust_State As String, ByVal cust_Postal As String, ByVal cust_Country As String, ByVal cust_Email As String, ByVal cust_PhoneDay As String, ByVal cust_PhoneDayType As Integer, ByVal cust_PhoneNight As String, ByVal cust_PhoneNightType As Integer, ByVal cust_Created As Date, ByVal cust_Version As Integer) As Integer
            If (cust_Company Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Company")
            Else
                Me.Adapter.InsertCommand.Parameters(0).Value = CType(cust_Company,String)
            End If
            If (cust_Prefix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Prefix")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(cust_Prefix,String)
            End If
            If (cust_FirstName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_FirstName")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(cust_FirstName,String)
            End If
            If (cust_MiddleName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_MiddleName")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(cust_MiddleName,String)
            End If
            If (cust_LastName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_LastName")
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(cust_LastName,String)
            End If
            If (cust_Suffix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Suffix")
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(cust_Suffix,String)
            End If
            If (cust_Address1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Address1")
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(cust_Address1,String)
            End If
            If (cust_Address2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Address2")
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(cust_Address2,String)
            End If
            If (cust_City Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_City")
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(cust_City,String)
            End If
            If (cust_State Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_State")
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(cust_State,String)
            End If
            If (cust_Postal Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Postal")
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(cust_Postal,String)
            End If
            If (cust_Country Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Country")
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(cust_Country,String)
            End If
            If (cust_Email Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Email")
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(cust_Email,String)
            End If
            If (cust_PhoneDay Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_PhoneDay")
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(cust_PhoneDay,String)
            End If
            Me.Adapter.InsertCommand.Parameters(14).Value = CType(cust_PhoneDayType,Integer)
            If (cust_PhoneNight Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_PhoneNight")
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(cust_PhoneNight,String)
            End If
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(cust_PhoneNightType,Integer)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(cust_Created,Date)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(cust_Version,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal cust_Company As String, ByVal cust_Prefix As String, ByVal cust_FirstName As String, ByVal cust_MiddleName As String, ByVal cust_LastName As String, ByVal cust_Suffix As String, ByVal cust_Address1 As String, ByVal cust_Address2 As String, ByVal cust_City As String, ByVal cust_State As String, ByVal cust_Postal As String, ByVal cust_Country As String, ByVal cust_Email As String, ByVal cust_PhoneDay As String, ByVal cust_PhoneDayType As Integer, ByVal cust_PhoneNight As String, ByVal cust_PhoneNightType As Integer, ByVal cust_Created As Date, ByVal cust_Version As Integer, ByVal Original_cust_pk As Integer, ByVal Original_cust_Company As String, ByVal Original_cust_Prefix As String, ByVal Original_cust_FirstName As String, ByVal Original_cust_MiddleName As String, ByVal Original_cust_LastName As String, ByVal Original_cust_Suffix As String, ByVal Original_cust_Address1 As String, ByVal Original_cust_Address2 As String, ByVal Original_cust_City As String, ByVal Original_cust_State As String, ByVal Original_cust_Postal As String, ByVal Original_cust_Country As String, ByVal Original_cust_Email As String, ByVal Original_cust_PhoneDay As String, ByVal Original_cust_PhoneDayType As Integer, ByVal Original_cust_PhoneNight As String, ByVal Original_cust_PhoneNightType As Integer, ByVal Original_cust_Created As Date, ByVal Original_cust_Version As Integer, ByVal cust_pk As Integer) As Integer
            If (cust_Company Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Company")
            Else
                Me.Adapter.UpdateCommand.Parameters(0).Value = CType(cust_Company,String)
            End If
            If (cust_Prefix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Prefix")
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(cust_Prefix,String)
            End If
            If (cust_FirstName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_FirstName")
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(cust_FirstName,String)
            End If
            If (cust_MiddleName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_MiddleName")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(cust_MiddleName,String)
            End If
            If (cust_LastName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_LastName")
            Else
                Me.Adapter.UpdateCommand.Parameters(4).Value = CType(cust_LastName,String)
            End If
            If (cust_Suffix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Suffix")
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(cust_Suffix,String)
            End If
            If (cust_Address1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Address1")
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(cust_Address1,String)
            End If
            If (cust_Address2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Address2")
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(cust_Address2,String)
            End If
            If (cust_City Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_City")
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(cust_City,String)
            End If
            If (cust_State Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_State")
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(cust_State,String)
            End If
            If (cust_Postal Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Postal")
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(cust_Postal,String)
            End If
            If (cust_Country Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Country")
            Else
                Me.Adapter.UpdateCommand.Parameters(11).Value = CType(cust_Country,String)
            End If
            If (cust_Email Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_Email")
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(cust_Email,String)
            End If
            If (cust_PhoneDay Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_PhoneDay")
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(cust_PhoneDay,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(14).Value = CType(cust_PhoneDayType,Integer)
            If (cust_PhoneNight Is Nothing) Then
                Throw New Global.System.ArgumentNullException("cust_PhoneNight")
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(cust_PhoneNight,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(cust_PhoneNightType,Integer)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(cust_Created,Date)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(cust_Version,Integer)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(Original_cust_pk,Integer)
            If (Original_cust_Company Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Company")
            Else
                Me.Adapter.UpdateCommand.Parameters(20).Value = CType(Original_cust_Company,String)
            End If
            If (Original_cust_Prefix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Prefix")
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(Original_cust_Prefix,String)
            End If
            If (Original_cust_FirstName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_FirstName")
            Else
                Me.Adapter.UpdateCommand.Parameters(22).Value = CType(Original_cust_FirstName,String)
            End If
            If (Original_cust_MiddleName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_MiddleName")
            Else
                Me.Adapter.UpdateCommand.Parameters(23).Value = CType(Original_cust_MiddleName,String)
            End If
            If (Original_cust_LastName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_LastName")
            Else
                Me.Adapter.UpdateCommand.Parameters(24).Value = CType(Original_cust_LastName,String)
            End If
            If (Original_cust_Suffix Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Suffix")
            Else
                Me.Adapter.UpdateCommand.Parameters(25).Value = CType(Original_cust_Suffix,String)
            End If
            If (Original_cust_Address1 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Address1")
            Else
                Me.Adapter.UpdateCommand.Parameters(26).Value = CType(Original_cust_Address1,String)
            End If
            If (Original_cust_Address2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Address2")
            Else
                Me.Adapter.UpdateCommand.Parameters(27).Value = CType(Original_cust_Address2,String)
            End If
            If (Original_cust_City Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_City")
            Else
                Me.Adapter.UpdateCommand.Parameters(28).Value = CType(Original_cust_City,String)
            End If
            If (Original_cust_State Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_State")
            Else
                Me.Adapter.UpdateCommand.Parameters(29).Value = CType(Original_cust_State,String)
            End If
            If (Original_cust_Postal Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Postal")
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(Original_cust_Postal,String)
            End If
            If (Original_cust_Country Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Country")
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(Original_cust_Country,String)
            End If
            If (Original_cust_Email Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_Email")
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(Original_cust_Email,String)
            End If
            If (Original_cust_PhoneDay Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_PhoneDay")
            Else
                Me.Adapter.UpdateCommand.Parameters(33).Value = CType(Original_cust_PhoneDay,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(34).Value = CType(Original_cust_PhoneDayType,Integer)
            If (Original_cust_PhoneNight Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Original_cust_PhoneNight")
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(Original_cust_PhoneNight,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(36).Value = CType(Original_cust_PhoneNightType,Integer)
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(Original_cust_Created,Date)
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(Original_cust_Version,Integer)
            Me.Adapter.UpdateCommand.Parameters(39).Value = CType(cust_pk,Integer)
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal cust_Company As String, ByVal cust_Prefix As String, ByVal cust_FirstName As String, ByVal cust_MiddleName As String, ByVal cust_LastName As String, ByVal cust_Suffix As String, ByVal cust_Address1 As String, ByVal cust_Address2 As String, ByVal cust_City As String, ByVal cust_State As String, ByVal cust_Postal As String, ByVal cust_Country As String, ByVal cust_Email As String, ByVal cust_PhoneDay As String, ByVal cust_PhoneDayType As Integer, ByVal cust_PhoneNight As String, ByVal cust_PhoneNightType As Integer, ByVal cust_Created As Date, ByVal cust_Version As Integer, ByVal Original_cust_pk As Integer, ByVal Original_cust_Company As String, ByVal Original_cust_Prefix As String, ByVal Original_cust_FirstName As String, ByVal Original_cust_MiddleName As String, ByVal Original_cust_LastName As String, ByVal Original_cust_Suffix As String, ByVal Original_cust_Address1 As String, ByVal Original_cust_Address2 As String, ByVal Original_cust_City As String, ByVal Original_cust_State As String, ByVal Original_cust_Postal As String, ByVal Original_cust_Country As String, ByVal Original_cust_Email As String, ByVal Original_cust_PhoneDay As String, ByVal Original_cust_PhoneDayType As Integer, ByVal Original_cust_PhoneNight As String, ByVal Original_cust_PhoneNightType As Integer, ByVal Original_cust_Created As Date, ByVal Original_cust_Version As Integer) As Integer
            Return Me.Update(cust_Company, cust_Prefix, cust_FirstName, cust_MiddleName, cust_LastName, cust_Suffix, cust_Address1, cust_Address2, cust_City, cust_State, cust_Postal, cust_Country, cust_Email, cust_PhoneDay, cust_PhoneDayType, cust_PhoneNight, cust_PhoneNightType, cust_Created, cust_Version, Original_cust_pk, Original_cust_Company, Original_cust_Prefix, Original_cust_FirstName, Original_cust_MiddleName, Original_cust_LastName, Original_cust_Suffix, Original_cust_Address1, Original_cust_Address2, Original_cust_City, Original_cust_State, Original_cust_Postal, Original_cust_Country, Original_cust_Email, Original_cust_PhoneDay, Original_cust_PhoneDayType, Original_cust_PhoneNight, Original_cust_PhoneNightType, Original_cust_Created, Original_cust_Version, Original_cust_pk)
        End Function
    End Class
    
End Namespace
