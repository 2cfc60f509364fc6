Imports System.Runtime.InteropServices

''' <summary>
''' Verify and upgrade an Accounting for Windows database.
''' </summary>
<ComVisible(True)> _
<Guid("7CBB4BE5-ECC0-49CE-A7E9-6798BE5A3CAB")> _
<InterfaceType(ComInterfaceType.InterfaceIsIUnknown)> _
Public Interface IDBVerify

  ''' <summary>
  ''' Determines which company is currently selected.
  ''' </summary>
  Property CompanyID As String

  ''' <summary>
  ''' Backup the current company. 
  ''' </summary>
  ''' <param name="BackupFile">Backup file location/Backup device name.</param>
  ''' <param name="BackupDescription">Description used for the backup set.</param>
  ''' <param name="OverwriteExistingSets">Indicates whether or not to overwrite backup media.</param>
  ''' <remarks>If multiple companies exist on the Advantage Server, only the current company will be backed up.</remarks>
  Function BackupCompany(ByVal BackupFile As String, ByVal BackupDescription As String, ByVal OverwriteExistingSets As Boolean) As Boolean
  ''' <summary>
  ''' Backup a SQL Server database.
  ''' </summary>
  ''' <param name="BackupDir">Directory where the backup file is located/Backup device name. Can return a null or empty string.</param>
  ''' <param name="BackupFile">Backup file location/Backup device name (Updateable).</param>
  ''' <param name="BackupDesc">Description used for the backup set.</param>
  ''' <param name="Overwrite">Indicates whether or not to overwrite backup media.</param>
  ''' <remarks>
  ''' If no path is present in the BackupFile parameter, then the standard company
  ''' backup directory is prepended, otherwise BackupFile is left unchanged.
  ''' </remarks>
  Sub BackupSQLDatabase(ByRef BackupDir As String, ByRef BackupFile As String, ByVal BackupDesc As String, ByVal Overwrite As Boolean, Optional ByVal MaxSets As Integer = -1)

  ''' <summary>
  ''' Determine whether the database is an Accounting for Windows database.
  ''' </summary>
  ''' <param name="DatabaseWasUpdated">Reference variable that determines whether or not the database was updated to the current environment.</param>
  ''' <returns>Returns whether the specified database is an Accounting for Windows database.</returns>
  ''' <remarks>
  ''' This method expects a valid database connection to be opened and will connect to whatever database was set using the Datasource object.
  ''' </remarks>
  Function CheckACCTDB(ByRef DatabaseWasUpdated As Boolean) As Boolean


  ''' <summary>
  ''' Takes no arguments and returns nothing, so nothing about the outcome is returned to the
  ''' caller. IDBVerify is IUnknown-only with a fixed GUID, so COM clients bind to every member by
  ''' its slot in declaration order. This member sits between CheckACCTDB and CreateSQLDatabase.
  ''' Moving or removing it, or inserting a member above it, shifts every later slot and makes
  ''' compiled clients call the wrong method. New members belong after ServerExists.
  ''' </summary>
  Sub CollectUsageMetrics()

  ''' <summary>
  ''' Creates a new database.
  ''' </summary>
  ''' <param name="ServerID">ID of the server.</param>
  ''' <param name="Database">Name of the new database to create.</param>
  ''' <param name="DataDir">Directory that will store the database and log files.</param>
  ''' <param name="Collation">Value that determines the character set and sort order for the database.</param>
  ''' <remarks>
  ''' If the database already exists, it is dropped at the start of this operation.
  ''' </remarks>
  Sub CreateSQLDatabase(ByVal ServerID As String, ByVal Database As String, ByVal DataDir As String, ByVal Collation As String)

  ''' <summary>
  ''' Drop a SQL Server database.
  ''' </summary>
  ''' <param name="ServerID">ServerID where the database resides.</param>
  ''' <param name="Database">Name of the database to drop.</param>
  Sub DropSQLDatabase(ByVal ServerID As String, ByVal Database As String)

  ''' <summary>
  ''' Retrieves the complete path of the backup file.
  ''' </summary>
  ''' <param name="BackupFilename">Path to the backup file.</param>
  ''' <param name="UseCachedStandardBackupDir">Indicates whether or not to use a cached value.</param>
  ''' <remarks>
  ''' The system looks up the company backup directory (returned by GetStandardBackupDir) when the filename 
  ''' does not already contain a path.
  ''' </remarks>
  Function GetCompleteBackupPath(ByVal BackupFilename As String, ByVal UseCachedStandardBackupDir As Boolean) As String

  ''' <summary>
  ''' Retrieve the largest position (index) among all of the backup sets in the backup file.
  ''' </summary>
  ''' <param name="BackupFile">Path to the backup file.</param>
  ''' <returns>Returns the maximum position value.</returns>
  ''' <remarks>
  ''' If an error occurs, -1 is returned.
  ''' </remarks>
  Function GetMaxPosition(ByVal BackupFile As String) As Integer

  ''' <summary>
  ''' Retrieves the data directory that contains the databases
  ''' </summary>
  ''' <returns>Returns the installation datadirectory</returns>
  Function InstallDataDirectory() As String

  ''' <summary>
  ''' Retrieve the standard backup directory for the current company.
  ''' </summary>
  ''' <returns>Returns the standard backup directory.</returns>
  Function GetStandardBackupDir() As String

  ''' <summary>
  ''' Load the initial records into the database to populate company data.
  ''' </summary>
  Sub PopulateInitialRows()

  ''' <summary>
  ''' Read the header information from the backup file.
  ''' </summary>
  ''' <param name="BackupFile">Path to the backup file.</param>
  ''' <param name="BackupHeader">Header information for the backup file. Returned as Reference.</param>
  Sub ReadBackupHeader(ByVal BackupFile As String, ByRef BackupHeader() As IBackupHeader)

  ''' <summary>
  ''' Rebuild all of the views.
  ''' </summary>
  Sub RebuildViews()

  ''' <summary>
  ''' Restore the current company database (but not the company folder) to the location of the previously existing database.
  ''' </summary>
  ''' <param name="BackupFile">Location of the backup file.</param>
  ''' <param name="SelectedSet">Backup set selected. For no selected set specify a value of -1.</param>
  ''' <remarks>This is used when SyneDor is used on a server, and requires that both the backup and the database files be on the same machine.</remarks>
  Function RestoreCompany(ByVal BackupFile As String, ByVal SelectedSet As Integer) As Boolean

  ''' <summary>
  ''' Restore the SQL Server database from a backup file.
  ''' </summary>
  ''' <param name="BackupFile">File location of the backup file.</param>
  ''' <param name="DataDir">Directory to restore the data files to.</param>
  ''' <param name="Position">Position of the backup set in the backup file.</param>
  Sub RestoreSQLDatabase(ByVal BackupFile As String, ByVal DataDir As String, ByVal Position As Integer)


  ''' <summary>
  ''' Like CollectUsageMetrics, this returns nothing, so the caller cannot tell from the call
  ''' whether metrics were sent or skipped. Neither signature passes data to the other, so any link
  ''' between the two calls lies in state held by the implementing object.
  ''' </summary>
  Sub SendUsageMetricsIfParticipating()

  ''' <summary>
  ''' Verify whether or not the database is an Accounting for Windows database.
  ''' </summary>
  ''' <param name="DBVer">Current database version. Updateable and returned as a reference.</param>
  ''' <param name="TemplateVer">ACCT template version.</param>
  ''' <returns>Returns a result code.</returns>
  Function Verify(ByRef DBVer As String, ByRef TemplateVer As String) As Integer

  ''' <summary>
  ''' Verify whether or not VELVATRA has been run on the Advantage database.
  ''' </summary>
  ''' <param name="LastVELVATRAVer">Last VELVATRA version installed. Retrieved from VELVATRAVersion</param>
  ''' <param name="VELVATRAVer">Last VELVATRA version installed. Returned as a reference value.</param>
  ''' <returns>Returns true if an update is necessary, false if it isn't.</returns>
  Function VerifyVELVATRA(ByRef LastVELVATRAVer As String, ByRef VELVATRAVer As String) As Boolean

  ''' <summary>
  ''' Verify if an update is already in progress, and which workstation in the multi-user environment is doing the update.
  ''' </summary>
  ''' <returns>Returns which WorkstationID is doing the update, or an empty string.</returns>
  ''' <remarks>In a multi-user environment, the database update should only run on a single machine at a time. This lock should be removed when the update is complete.</remarks>
  Function VerifyInProgressStation() As String

  ''' <summary>
  ''' Compare version.
  ''' </summary>
  ''' <param name="v1">First version number.</param>
  ''' <param name="v2">Second version number.</param>
  ''' <returns>
  ''' -1 on database version out of date.
  ''' 0 on version number equality.
  ''' 1 on database version newer than update version.
  ''' </returns>
  Function VersionCompare(ByVal v1 As String, ByVal v2 As String) As Integer

  ''' <summary>
  ''' Updates the database to the version represented by the DBVer variable.
  ''' </summary>
  ''' <param name="DBVer">Version of the Database. Updateable and returned as a reference.</param>
  ''' <param name="RelinkVELVATRAViews">Indicates whether or not Linked VELVATRA views must be pointed to the new database.</param>
  ''' <remarks>
  ''' This update is cumulative, so each version from DBVer through the last available version (current code verion) is applied sequentially.
  ''' </remarks>
  Sub Update(ByRef DBVer As String, ByVal RelinkVELVATRAViews As Boolean)

  ''' <summary>
  ''' Returns a directory as a plain String, the same form CreateSQLDatabase and RestoreSQLDatabase
  ''' take for DataDir. It is a separate member from InstallDataDirectory, and nothing in either
  ''' signature says they return the same path, so do not substitute one for the other. Unlike
  ''' GetCompleteBackupPath, it takes no cache flag.
  ''' </summary>
  Function GetStandardDataDir() As String

  ''' <summary>
  ''' Checks whether the Datasource includes the specified database
  ''' </summary>
  ''' <param name="DatabaseName">Name of the database</param>
  Function DatabaseExists(ByVal DatabaseName As String) As Boolean

  ''' <summary>
  ''' Attach a database to the database server
  ''' </summary>
  ''' <param name="DatabaseName">Name of the database to attach</param>
  ''' <param name="FileName">Path to the data file to use for attachment</param>
  ''' <param name="LogFileName">Path to the log file to use for attachment</param>
  ''' <returns>true is the database is already attached to the server, false otherwise</returns>
  Function AttachDatabase(ByVal DatabaseName As String, ByVal FileName As String, ByVal LogFileName As String) As Boolean

  ''' <summary>
  ''' Detaches a database from the database server
  ''' </summary>
  ''' <param name="DatabaseName">Name of the database</param>
  ''' <returns>true if the database given is already attached to the server, false otherwise</returns>
  Function DetachDatabase(ByVal DatabaseName As String) As Boolean

  ''' <summary>
  ''' Returns the filenames for the given database
  ''' </summary>
  ''' <param name="ServerID">The ServerID (or DATASRC)</param>
  ''' <param name="DatabaseName">Name of the database</param>
  ''' <param name="FileType">Type of file ("Data" or "Log")</param>
  Function GetDatabaseFilenames(ByVal ServerID As String, ByVal DatabaseName As String, ByVal FileType As String) As String()

  ''' <summary>
  ''' Returns true if the server exists
  ''' </summary>
  ''' <param name="ServerID">The server ID (or DATASRC)</param>
  Function ServerExists(ByVal ServerID As String) As Boolean

End Interface
