// Stands in for the Jet OLE DB provider (System.Data.OleDb) in the C# program: its code writes plain
// OleDbConnection and so on, and gets the stand-in of stubs/Jet/JetOleDb.vbproj (referenced with Aliases="jet").
extern alias jet;

global using OleDbConnection = jet::System.Data.OleDb.OleDbConnection;
global using OleDbTransaction = jet::System.Data.OleDb.OleDbTransaction;
global using OleDbCommand = jet::System.Data.OleDb.OleDbCommand;
global using OleDbParameter = jet::System.Data.OleDb.OleDbParameter;
global using OleDbParameterCollection = jet::System.Data.OleDb.OleDbParameterCollection;
global using OleDbType = jet::System.Data.OleDb.OleDbType;
global using OleDbDataReader = jet::System.Data.OleDb.OleDbDataReader;
global using OleDbDataAdapter = jet::System.Data.OleDb.OleDbDataAdapter;
global using OleDbCommandBuilder = jet::System.Data.OleDb.OleDbCommandBuilder;
