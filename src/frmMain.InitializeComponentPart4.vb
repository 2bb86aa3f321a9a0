#Region " Imports "

Imports System
Imports System.IO
Imports System.Data
Imports System.Drawing
Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports nsoftware.IPWorks

#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cycle_Count", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cycle_Count1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Date", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Date1", System.Data.OleDb.OleDbType.VarWChar, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Location", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Location", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Location1", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Location", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Message", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Message", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Message1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Message", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serial_Number", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serial Number", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Time", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Time", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Time1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Time", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Type", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand5.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Type1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Type", System.Data.DataRowVersion.Original, Nothing))
        '
        'daMessagesPWD
        '
        Me.daMessagesPWD.DeleteCommand = Me.OleDbCommand1
        Me.daMessagesPWD.InsertCommand = Me.OleDbCommand2
        Me.daMessagesPWD.SelectCommand = Me.OleDbCommand3
        Me.daMessagesPWD.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Messages", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ID", "ID"), New System.Data.Common.DataColumnMapping("Current Pressure", "Current Pressure"), New System.Data.Common.DataColumnMapping("Cycle Count", "Cycle Count"), New System.Data.Common.DataColumnMapping("Date", "Date"), New System.Data.Common.DataColumnMapping("Differential Pressure", "Differential Pressure"), New System.Data.Common.DataColumnMapping("Dispenser Current", "Dispenser Current"), New System.Data.Common.DataColumnMapping("Message", "Message"), New System.Data.Common.DataColumnMapping("MessageType", "MessageType"), New System.Data.Common.DataColumnMapping("Regulator Pressure", "Regulator Pressure"), New System.Data.Common.DataColumnMapping("Serial Number", "Serial Number"), New System.Data.Common.DataColumnMapping("Severity", "Severity"), New System.Data.Common.DataColumnMapping("Time", "Time"), New System.Data.Common.DataColumnMapping("Tool Current", "Tool Current"), New System.Data.Common.DataColumnMapping("Tool Cycle Count", "Tool Cycle Count"), New System.Data.Common.DataColumnMapping("Tool Serial Number", "Tool Serial Number"), New System.Data.Common.DataColumnMapping("Location", "Location")})})
        Me.daMessagesPWD.UpdateCommand = Me.OleDbCommand4
        '
        'OleDbCommand1
        '
        Me.OleDbCommand1.CommandText = "DELETE FROM Messages WHERE (ID = ?) AND ([Current Pressure] = ? OR ? IS NULL AND" & _
        " [Current Pressure] IS NULL) AND ([Cycle Count] = ? OR ? IS NULL AND [Cycle Coun" & _
        "t] IS NULL) AND ([Date] = ? OR ? IS NULL AND [Date] IS NULL) AND ([Differential " & _
        "Pressure] = ? OR ? IS NULL AND [Differential Pressure] IS NULL) AND ([Dispenser " & _
        "Current] = ? OR ? IS NULL AND [Dispenser Current] IS NULL) AND (Location = ? OR " & _
        "? IS NULL AND Location IS NULL) AND (Message = ? OR ? IS NULL AND Message IS NUL" & _
        "L) AND (MessageType = ? OR ? IS NULL AND MessageType IS NULL) AND ([Regulator Pr" & _
        "essure] = ? OR ? IS NULL AND [Regulator Pressure] IS NULL) AND ([Serial Number]" & _
        " = ? OR ? IS NULL AND [Serial Number] IS NULL) AND (Severity = ? OR ? IS NULL AN" & _
        "D Severity IS NULL) AND ([Time] = ? OR ? IS NULL AND [Time] IS NULL) AND ([Tool " & _
        "Current] = ? OR ? IS NULL AND [Tool Current] IS NULL) AND ([Tool Cycle Count] = " & _
        "? OR ? IS NULL AND [Tool Cycle Count] IS NULL) AND ([Tool Serial Number] = ? OR " & _
        "? IS NULL AND [Tool Serial Number] IS NULL)"
        Me.OleDbCommand1.Connection = Me.objConnPWD
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Current_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Current Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Current_Pressure1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Current Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cycle_Count", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cycle_Count1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Date", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Date1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Differential_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Differential Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Differential_Pressure1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Differential Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Dispenser_Current", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Dispenser Current", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Dispenser_Current1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Dispenser Current", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Location", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Location", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Location1", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Location", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Message", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Message", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Message1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Message", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_MessageType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MessageType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_MessageType1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MessageType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Regulator_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Regulator Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Regulator_Pressure1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Regulator Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serial_Number", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serial Number", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serial_Number1", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serial Number", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Severity", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Severity", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Severity1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Severity", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Time", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Time", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Time1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Time", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Current", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Current", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Current1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Current", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Cycle_Count", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Cycle_Count1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Serial_Number", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Serial Number", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Serial_Number1", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Serial Number", System.Data.DataRowVersion.Original, Nothing))
        '
        'objConnPWD
        '
        Me.objConnPWD.ConnectionString = "Jet OLEDB:Global Partial Bulk Ops=2;Jet OLEDB:Registry Path=;Jet OLEDB:Database L" & _
        "ocking Mode=1;Jet OLEDB:Database Password=;Data Source=""C:\Documents and Setting" & _
        "s\Administrator\Desktop\PDM\bin\PDM.mdb"";Password=;Jet OLEDB:Engine Type=5;Jet O" & _
        "LEDB:Global Bulk Transactions=1;Provider=""Microsoft.Jet.OLEDB.4.0"";Jet OLEDB:Sys" & _
        "tem database=;Jet OLEDB:SFP=False;Extended Properties=;Mode=Share Deny None;Jet " & _
        "OLEDB:New Database Password=;Jet OLEDB:Create System Database=False;Jet OLEDB:Do" & _
        "n't Copy Locale on Compact=False;Jet OLEDB:Compact Without Replica Repair=False;" & _
        "User ID=Admin;Jet OLEDB:Encrypt Database=False"
        '
        'OleDbCommand2
        '
        Me.OleDbCommand2.CommandText = "INSERT INTO Messages(ID, [Current Pressure], [Cycle Count], [Date], [Differential" & _
        " Pressure], [Dispenser Current], Message, MessageType, [Regulator Pressure], [Se" & _
        "rial Number], Severity, [Time], [Tool Current], [Tool Cycle Count], [Tool Serial" & _
        " Number], Location) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbCommand2.Connection = Me.objConnPWD
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Current_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Current Pressure"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cycle_Count", System.Data.OleDb.OleDbType.VarWChar, 50, "Cycle Count"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Date", System.Data.OleDb.OleDbType.DBDate, 0, "Date"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Differential_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Differential Pressure"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Dispenser_Current", System.Data.OleDb.OleDbType.SmallInt, 0, "Dispenser Current"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Message", System.Data.OleDb.OleDbType.VarWChar, 255, "Message"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("MessageType", System.Data.OleDb.OleDbType.[Integer], 0, "MessageType"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Regulator_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Regulator Pressure"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Serial_Number", System.Data.OleDb.OleDbType.VarWChar, 8, "Serial Number"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Severity", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Severity"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Time", System.Data.OleDb.OleDbType.VarWChar, 15, "Time"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tool_Current", System.Data.OleDb.OleDbType.SmallInt, 0, "Tool Current"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tool_Cycle_Count", System.Data.OleDb.OleDbType.VarWChar, 50, "Tool Cycle Count"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tool_Serial_Number", System.Data.OleDb.OleDbType.VarWChar, 8, "Tool Serial Number"))
        Me.OleDbCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Location", System.Data.OleDb.OleDbType.VarWChar, 100, "Location"))
        '
        'OleDbCommand3
        '
        Me.OleDbCommand3.CommandText = "SELECT ID, [Current Pressure], [Cycle Count], [Date], [Differential Pressure], [D" & _
        "ispenser Current], Message, MessageType, [Regulator Pressure], [Serial Number], " & _
        "Severity, [Time], [Tool Current], [Tool Cycle Count], [Tool Serial Number], Loca" & _
        "tion FROM Messages ORDER BY ID DESC"
        Me.OleDbCommand3.Connection = Me.objConnPWD
        '
        'OleDbCommand4
        '
        Me.OleDbCommand4.CommandText = "UPDATE Messages SET ID = ?, [Current Pressure] = ?, [Cycle Count] = ?, [Date] = ?" & _
        ", [Differential Pressure] = ?, [Dispenser Current] = ?, Message = ?, MessageType" & _
        " = ?, [Regulator Pressure] = ?, [Serial Number] = ?, Severity = ?, [Time] = ?, [" & _
        "Tool Current] = ?, [Tool Cycle Count] = ?, [Tool Serial Number] = ?, Location = " & _
        "? WHERE (ID = ?) AND ([Current Pressure] = ? OR ? IS NULL AND [Current Pressure]" & _
        " IS NULL) AND ([Cycle Count] = ? OR ? IS NULL AND [Cycle Count] IS NULL) AND ([D" & _
        "ate] = ? OR ? IS NULL AND [Date] IS NULL) AND ([Differential Pressure] = ? OR ? " & _
        "IS NULL AND [Differential Pressure] IS NULL) AND ([Dispenser Current] = ? OR ? I" & _
        "S NULL AND [Dispenser Current] IS NULL) AND (Location = ? OR ? IS NULL AND Locat" & _
        "ion IS NULL) AND (Message = ? OR ? IS NULL AND Message IS NULL) AND (MessageType" & _
        " = ? OR ? IS NULL AND MessageType IS NULL) AND ([Regulator Pressure] = ? OR ? IS" & _
        " NULL AND [Regulator Pressure] IS NULL) AND ([Serial Number] = ? OR ? IS NULL AN" & _
        "D [Serial Number] IS NULL) AND (Severity = ? OR ? IS NULL AND Severity IS NULL) " & _
        "AND ([Time] = ? OR ? IS NULL AND [Time] IS NULL) AND ([Tool Current] = ? OR ? IS" & _
        " NULL AND [Tool Current] IS NULL) AND ([Tool Cycle Count] = ? OR ? IS NULL AND [" & _
        "Tool Cycle Count] IS NULL) AND ([Tool Serial Number] = ? OR ? IS NULL AND [Tool " & _
        "Serial Number] IS NULL)"
        Me.OleDbCommand4.Connection = Me.objConnPWD
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("ID", System.Data.OleDb.OleDbType.[Integer], 0, "ID"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Current_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Current Pressure"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cycle_Count", System.Data.OleDb.OleDbType.VarWChar, 50, "Cycle Count"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Date", System.Data.OleDb.OleDbType.DBDate, 0, "Date"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Differential_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Differential Pressure"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Dispenser_Current", System.Data.OleDb.OleDbType.SmallInt, 0, "Dispenser Current"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Message", System.Data.OleDb.OleDbType.VarWChar, 255, "Message"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("MessageType", System.Data.OleDb.OleDbType.[Integer], 0, "MessageType"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Regulator_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Regulator Pressure"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Serial_Number", System.Data.OleDb.OleDbType.VarWChar, 8, "Serial Number"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Severity", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, "Severity"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Time", System.Data.OleDb.OleDbType.VarWChar, 15, "Time"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tool_Current", System.Data.OleDb.OleDbType.SmallInt, 0, "Tool Current"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tool_Cycle_Count", System.Data.OleDb.OleDbType.VarWChar, 50, "Tool Cycle Count"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Tool_Serial_Number", System.Data.OleDb.OleDbType.VarWChar, 8, "Tool Serial Number"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Location", System.Data.OleDb.OleDbType.VarWChar, 100, "Location"))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_ID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Current_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Current Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Current_Pressure1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Current Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cycle_Count", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cycle_Count1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Date", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Date1", System.Data.OleDb.OleDbType.DBDate, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Date", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Differential_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Differential Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Differential_Pressure1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Differential Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Dispenser_Current", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Dispenser Current", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Dispenser_Current1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Dispenser Current", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Location", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Location", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Location1", System.Data.OleDb.OleDbType.VarWChar, 100, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Location", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Message", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Message", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Message1", System.Data.OleDb.OleDbType.VarWChar, 255, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Message", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_MessageType", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MessageType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_MessageType1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MessageType", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Regulator_Pressure", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Regulator Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Regulator_Pressure1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Regulator Pressure", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serial_Number", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serial Number", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serial_Number1", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serial Number", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Severity", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Severity", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Severity1", System.Data.OleDb.OleDbType.UnsignedTinyInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Severity", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Time", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Time", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Time1", System.Data.OleDb.OleDbType.VarWChar, 15, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Time", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Current", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Current", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Current1", System.Data.OleDb.OleDbType.SmallInt, 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Current", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Cycle_Count", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Cycle_Count1", System.Data.OleDb.OleDbType.VarWChar, 50, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Serial_Number", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Serial Number", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbCommand4.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Tool_Serial_Number1", System.Data.OleDb.OleDbType.VarWChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Tool Serial Number", System.Data.DataRowVersion.Original, Nothing))
        '
        'daToolPWD
        '
        Me.daToolPWD.DeleteCommand = Me.OleDbDeleteCommand8
        Me.daToolPWD.InsertCommand = Me.OleDbInsertCommand8
        Me.daToolPWD.SelectCommand = Me.OleDbSelectCommand11
        Me.daToolPWD.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "Tool", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("UniqueID", "UniqueID"), New System.Data.Common.DataColumnMapping("Serial Number", "Serial Number"), New System.Data.Common.DataColumnMapping("Last Message", "Last Message"), New System.Data.Common.DataColumnMapping("Cycle Count", "Cycle Count"), New System.Data.Common.DataColumnMapping("Adjusted Counts", "Adjusted Counts"), New System.Data.Common.DataColumnMapping("Adjusted", "Adjusted")})})
        Me.daToolPWD.UpdateCommand = Me.OleDbUpdateCommand8
        '
        'OleDbDeleteCommand8
        '
        Me.OleDbDeleteCommand8.CommandText = "DELETE FROM Tool WHERE (UniqueID = ?) AND (Adjusted = ? OR ? IS NULL AND Adjusted" & _
        " IS NULL) AND ([Adjusted Counts] = ? OR ? IS NULL AND [Adjusted Counts] IS NULL)" & _
        " AND ([Cycle Count] = ? OR ? IS NULL AND [Cycle Count] IS NULL) AND ([Last Messag" & _
        "e] = ? OR ? IS NULL AND [Last Message] IS NULL) AND ([Serial Number] = ? OR ? IS" & _
        " NULL AND [Serial Number] IS NULL)"
        Me.OleDbDeleteCommand8.Connection = Me.ObjConn2
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UniqueID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UniqueID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Adjusted", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Adjusted", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Adjusted1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Adjusted", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Adjusted_Counts", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Adjusted Counts", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Adjusted_Counts1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Adjusted Counts", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cycle_Count", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cycle_Count1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Last_Message", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Message", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Last_Message1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Message", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serial_Number", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serial Number", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbDeleteCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serial_Number1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serial Number", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO Tool(UniqueID, [Serial Number], [Last Message], [Cycle Count], [Adjust" & _
        "ed Counts], Adjusted) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.ObjConn2
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("UniqueID", System.Data.OleDb.OleDbType.[Integer], 0, "UniqueID"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Serial_Number", System.Data.OleDb.OleDbType.[Integer], 0, "Serial Number"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Last_Message", System.Data.OleDb.OleDbType.[Integer], 0, "Last Message"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cycle_Count", System.Data.OleDb.OleDbType.[Integer], 0, "Cycle Count"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Adjusted_Counts", System.Data.OleDb.OleDbType.[Integer], 0, "Adjusted Counts"))
        Me.OleDbInsertCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Adjusted", System.Data.OleDb.OleDbType.[Integer], 0, "Adjusted"))
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT UniqueID, [Serial Number], [Last Message], [Cycle Count], [Adjusted Counts" & _
        "], Adjusted FROM Tool"
        Me.OleDbSelectCommand11.Connection = Me.ObjConn2
        '
        'OleDbUpdateCommand8
        '
        Me.OleDbUpdateCommand8.CommandText = "UPDATE Tool SET UniqueID = ?, [Serial Number] = ?, [Last Message] = ?, [Cycle Cou" & _
        "nt] = ?, [Adjusted Counts] = ?, Adjusted = ? WHERE (UniqueID = ?) AND (Adjusted =" & _
        " ? OR ? IS NULL AND Adjusted IS NULL) AND ([Adjusted Counts] = ? OR ? IS NULL AN" & _
        "D [Adjusted Counts] IS NULL) AND ([Cycle Count] = ? OR ? IS NULL AND [Cycle Coun" & _
        "t] IS NULL) AND ([Last Message] = ? OR ? IS NULL AND [Last Message] IS NULL) AND" & _
        " ([Serial Number] = ? OR ? IS NULL AND [Serial Number] IS NULL)"
        Me.OleDbUpdateCommand8.Connection = Me.ObjConn2
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("UniqueID", System.Data.OleDb.OleDbType.[Integer], 0, "UniqueID"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Serial_Number", System.Data.OleDb.OleDbType.[Integer], 0, "Serial Number"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Last_Message", System.Data.OleDb.OleDbType.[Integer], 0, "Last Message"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Cycle_Count", System.Data.OleDb.OleDbType.[Integer], 0, "Cycle Count"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Adjusted_Counts", System.Data.OleDb.OleDbType.[Integer], 0, "Adjusted Counts"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Adjusted", System.Data.OleDb.OleDbType.[Integer], 0, "Adjusted"))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_UniqueID", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UniqueID", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Adjusted", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Adjusted", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Adjusted1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Adjusted", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Adjusted_Counts", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Adjusted Counts", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Adjusted_Counts1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Adjusted Counts", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cycle_Count", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Cycle_Count1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Cycle Count", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Last_Message", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Message", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Last_Message1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Last Message", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serial_Number", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serial Number", System.Data.DataRowVersion.Original, Nothing))
        Me.OleDbUpdateCommand8.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Serial_Number1", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Serial Number", System.Data.DataRowVersion.Original, Nothing))
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 694)
        Me.Controls.Add(Me.Panelmain)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.lstAgents)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1024, 768)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(1024, 728)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = APP_NAME
        CType(Me.TimerScan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panelmain.ResumeLayout(False)
        Me.Panelright.ResumeLayout(False)
        Me.Panelbottom.ResumeLayout(False)
        Me.Paneltop.ResumeLayout(False)
        Me.PanelDisp.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.PanelTool.ResumeLayout(False)
        CType(Me.TimerPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
