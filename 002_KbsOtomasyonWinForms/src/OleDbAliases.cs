// Until stubs/Jet lands: the OleDb names the code writes, taken from System.Data.
global using OleDbConnection = System.Data.OleDb.OleDbConnection;
global using OleDbCommand = System.Data.OleDb.OleDbCommand;
global using OleDbDataReader = System.Data.OleDb.OleDbDataReader;
