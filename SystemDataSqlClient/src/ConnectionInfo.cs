/*
 * Represents a SQL Server style connection string as one settable property per keyword. ToString
 * turns the properties into a string and Parse fills them from one. Strings start empty, numbers
 * at 0 and the yes/no style enums at None, and each of these marks a keyword that ToString leaves
 * out. Several keywords form synonym groups stored in separate fields: ToString writes only the
 * first non-empty member of each group in a fixed priority, while Parse sets whichever member it
 * reads. Parse overwrites only the keywords it finds, so calling it on a filled instance merges
 * old and new values.
 */
using System;
using System.Text;

namespace System.Data.SqlClient
{
	/// <summary>
	/// The finalizer and Dispose only deal with finalization; no field holds anything that needs
	/// releasing.
	/// </summary>
	public class ConnectionInfo : IDisposable
	{
            /// <summary>
            /// Declare sets every backing field at construction and Parse sets them later. Setters
            /// store any value unchecked, null included, and ToString treats null the same as an
            /// empty string.
            /// </summary>
            private string P_ApplicationName;
		public string ApplicationName
		{
			get
			{
				return this.P_ApplicationName;
			}

			set
			{
				this.P_ApplicationName = value;
			}
		}

		/// <summary>
		/// First member of the file group. ToString writes AttachDBFilename when it is set, else
		/// extended properties, else Initial File Name, so at most one of the three appears in the
		/// output.
		/// </summary>
		private string P_AttachDBFilename;
		public string AttachDBFilename
		{
			get
			{
				return this.P_AttachDBFilename;
			}

			set
			{
				this.P_AttachDBFilename = value;
			}
		}

		/// <summary>
		/// ToString writes this value under the keyword "extended properties", and only when
		/// AttachDBFilename is empty.
		/// </summary>
		private string P_extendedproperties;
		public string extendedproperties
		{
			get
			{
				return this.P_extendedproperties;
			}

			set
			{
				this.P_extendedproperties = value;
			}
		}

		/// <summary>
		/// Lowest priority in the file group; it is written only when both AttachDBFilename and
		/// extendedproperties are empty.
		/// </summary>
		private string P_InitialFileName;
		public string InitialFileName
		{
			get
			{
				return this.P_InitialFileName;
			}

			set
			{
				this.P_InitialFileName = value;
			}
		}

		/// <summary>
		/// 0 means unset and is left out of the output. When both timeouts are non-zero, only
		/// Connect Timeout is written; negative values are written as they are.
		/// </summary>
		private int P_ConnectTimeout;
		public int ConnectTimeout
		{
			get
			{
				return this.P_ConnectTimeout;
			}

			set
			{
				this.P_ConnectTimeout = value;
			}
		}

		/// <summary>
		/// Written by ToString only when ConnectTimeout is 0.
		/// </summary>
		private int P_ConnectionTimeout;
		public int ConnectionTimeout
		{
			get
			{
				return this.P_ConnectionTimeout;
			}

			set
			{
				this.P_ConnectionTimeout = value;
			}
		}

		private string P_CurrentLanguage;
		public string CurrentLanguage
		{
			get
			{
				return this.P_CurrentLanguage;
			}

			set
			{
				this.P_CurrentLanguage = value;
			}
		}

		/// <summary>
		/// Server group, in the priority order Data Source, Server, Address, Addr, Network Address.
		/// For example, DataSource empty, Server "s1" and Addr "s2" give only "Server=s1;".
		/// </summary>
		private string P_DataSource;
		public string DataSource
		{
			get
			{
				return this.P_DataSource;
			}

			set
			{
				this.P_DataSource = value;
			}
		}

		/// <summary>
		/// Written only when DataSource is empty.
		/// </summary>
		private string P_Server;
		public string Server
		{
			get
			{
				return this.P_Server;
			}

			set
			{
				this.P_Server = value;
			}
		}

		/// <summary>
		/// Written only when DataSource and Server are both empty.
		/// </summary>
		private string P_Address;
		public string Address
		{
			get
			{
				return this.P_Address;
			}

			set
			{
				this.P_Address = value;
			}
		}

		/// <summary>
		/// Written only when DataSource, Server and Address are all empty.
		/// </summary>
		private string P_Addr;
		public string Addr
		{
			get
			{
				return this.P_Addr;
			}

			set
			{
				this.P_Addr = value;
			}
		}

		/// <summary>
		/// Last in the server group; it appears only when the other four are empty.
		/// </summary>
		private string P_NetworkAddress;
		public string NetworkAddress
		{
			get
			{
				return this.P_NetworkAddress;
			}

			set
			{
				this.P_NetworkAddress = value;
			}
		}

		/// <summary>
		/// None is the unset state: ToString writes nothing for it. Parse sets it for any text
		/// other than true, false, yes or no, which clears an earlier choice.
		/// </summary>
		public enum EncryptArguments
		{
			None,
			True,
			False,
			Yes,
			No
		}

		private EncryptArguments P_Encrypt;
		public EncryptArguments Encrypt
		{
			get
			{
				return this.P_Encrypt;
			}

			set
			{
				this.P_Encrypt = value;
			}
		}

		/// <summary>
		/// InitialCatalog wins over Database when both are set.
		/// </summary>
		private string P_InitialCatalog;
		public string InitialCatalog
		{
			get
			{
				return this.P_InitialCatalog;
			}

			set
			{
				this.P_InitialCatalog = value;
			}
		}

		/// <summary>
		/// Written only when InitialCatalog is empty.
		/// </summary>
		private string P_Database;
		public string Database
		{
			get
			{
				return this.P_Database;
			}

			set
			{
				this.P_Database = value;
			}
		}

		/// <summary>
		/// Shared by IntegratedSecurity and Trusted_Connection, with SSPI as an extra choice beyond
		/// the yes/no values.
		/// </summary>
		public enum IntegratedSecurityArguments
		{
			None,
			True,
			False,
			Yes,
			No,
			SSPI
		}

		private IntegratedSecurityArguments P_IntegratedSecurity;
		public IntegratedSecurityArguments IntegratedSecurity
		{
			get
			{
				return this.P_IntegratedSecurity;
			}

			set
			{
				this.P_IntegratedSecurity = value;
			}
		}

		/// <summary>
		/// Uses the same enum as IntegratedSecurity and is written only when IntegratedSecurity is
		/// None.
		/// </summary>
		private IntegratedSecurityArguments P_Trusted_Connection;
		public IntegratedSecurityArguments Trusted_Connection
		{
			get
			{
				return this.P_Trusted_Connection;
			}

			set
			{
				this.P_Trusted_Connection = value;
			}
		}

		/// <summary>
		/// NetworkLibrary wins over Net when both are set.
		/// </summary>
		private string P_NetworkLibrary;
		public string NetworkLibrary
		{
			get
			{
				return this.P_NetworkLibrary;
			}

			set
			{
				this.P_NetworkLibrary = value;
			}
		}

		/// <summary>
		/// Written only when NetworkLibrary is empty.
		/// </summary>
		private string P_Net;
		public string Net
		{
			get
			{
				return this.P_Net;
			}

			set
			{
				this.P_Net = value;
			}
		}

		/// <summary>
		/// Held as long and read with long.Parse; 0 means unset.
		/// </summary>
		private long P_PacketSize;
		public long PacketSize
		{
			get
			{
				return this.P_PacketSize;
			}

			set
			{
				this.P_PacketSize = value;
			}
		}

		/// <summary>
		/// Password wins over Pwd; a value containing ';' is written quoted by QuoteValue.
		/// </summary>
		private string P_Password;
		public string Password
		{
			get
			{
				return this.P_Password;
			}

			set
			{
				this.P_Password = value;
			}
		}

		/// <summary>
		/// Written only when Password is empty.
		/// </summary>
		private string P_Pwd;
		public string Pwd
		{
			get
			{
				return this.P_Pwd;
			}

			set
			{
				this.P_Pwd = value;
			}
		}

		public enum PersistSecurityInfoArguments
		{
			None,
			True,
			False,
			Yes,
			No
		}

		private PersistSecurityInfoArguments P_PersistSecurityInfo;
		public PersistSecurityInfoArguments PersistSecurityInfo
		{
			get
			{
				return this.P_PersistSecurityInfo;
			}

			set
			{
				this.P_PersistSecurityInfo = value;
			}
		}

		/// <summary>
		/// UserID wins over Uid when both are set.
		/// </summary>
		private string P_UserID;
		public string UserID
		{
			get
			{
				return this.P_UserID;
			}

			set
			{
				this.P_UserID = value;
			}
		}

		/// <summary>
		/// Written only when UserID is empty.
		/// </summary>
		private string P_Uid;
		public string Uid
		{
			get
			{
				return this.P_Uid;
			}

			set
			{
				this.P_Uid = value;
			}
		}

		private string P_WorkstationID;
		public string WorkstationID
		{
			get
			{
				return this.P_WorkstationID;
			}

			set
			{
				this.P_WorkstationID = value;
			}
		}

		/// <summary>
		/// 0 means unset and is omitted by ToString.
		/// </summary>
		private int P_ConnectionLifetime;
		public int ConnectionLifetime
		{
			get
			{
				return this.P_ConnectionLifetime;
			}

			set
			{
				this.P_ConnectionLifetime = value;
			}
		}

		public enum ConnectionResetArguments
		{
			None,
			True,
			False,
			Yes,
			No
		}

		private ConnectionResetArguments P_ConnectionReset;
		public ConnectionResetArguments ConnectionReset
		{
			get
			{
				return this.P_ConnectionReset;
			}

			set
			{
				this.P_ConnectionReset = value;
			}
		}

		public enum EnlistArguments
		{
			None,
			True,
			False,
			Yes,
			No
		}

		private EnlistArguments P_Enlist;
		public EnlistArguments Enlist
		{
			get
			{
				return this.P_Enlist;
			}

			set
			{
				this.P_Enlist = value;
			}
		}

		/// <summary>
		/// 0 means unset. Max Pool Size and Min Pool Size are written independently, Max first,
		/// with no check between them.
		/// </summary>
		private int P_MaxPoolSize;
		public int MaxPoolSize
		{
			get
			{
				return this.P_MaxPoolSize;
			}

			set
			{
				this.P_MaxPoolSize = value;
			}
		}

		/// <summary>
		/// 0 means unset and is omitted by ToString.
		/// </summary>
		private int P_MinPoolSize;
		public int MinPoolSize
		{
			get
			{
				return this.P_MinPoolSize;
			}

			set
			{
				this.P_MinPoolSize = value;
			}
		}

		public enum PoolingArguments
		{
			None,
			True,
			False,
			Yes,
			No
		}

		private PoolingArguments P_Pooling;
		public PoolingArguments Pooling
		{
			get
			{
				return this.P_Pooling;
			}

			set
			{
				this.P_Pooling = value;
			}
		}

		/// <summary>
		/// Declare runs first, so the string properties read as empty rather than null until
		/// something sets them.
		/// </summary>
		public ConnectionInfo()
		{
			this.Declare();
		}

		#region IDisposable Members
		/// <summary>
		/// Only suppresses finalization. Repeated calls have the same effect, and the object stays
		/// usable afterwards.
		/// </summary>
		public void Dispose()
		{
			GC.SuppressFinalize(this);
		}
		#endregion

		/// <summary>
		/// Runs only when Dispose was never called; it calls Dispose, which suppresses finalization
		/// again.
		/// </summary>
		~ConnectionInfo()
		{
			this.Dispose();
		}

		/// <summary>
		/// The value must not be null, because IndexOf would throw. Every caller checks for null
		/// and empty first. Example: a;b"c becomes "a;b""c" in quotes, while ab"c has no ';' and is
		/// returned unchanged.
		/// </summary>
		private static string QuoteValue(string value)
		{
			if (value.IndexOf(';') < 0)
				return value;
			return "\"" + value.Replace("\"", "\"\"") + "\"";
		}

		/// <summary>
		/// Builds the string in a fixed order: Application Name, file group, timeouts, Current
		/// Language, server group, Encrypt, catalog group, security group, network library group,
		/// Packet Size, password group, Persist Security Info, user group, Workstation ID,
		/// Connection Lifetime, Connection Reset, Enlist, Max Pool Size, Min Pool Size, Pooling.
		/// </summary>
		public override string ToString()
		{
			try
			{
				StringBuilder connectionstring = new StringBuilder();
				// Each local ends up either empty or one complete "Keyword=value;" piece.
				// Appending an empty piece adds nothing, so unset keywords simply vanish from the
				// output.
				string stApplicationName = string.Empty;
				string stAttachDBFilename = string.Empty;
				string stextendedproperties = string.Empty;
				string stInitialFileName = string.Empty;
				string stConnectTimeout = string.Empty;
				string stConnectionTimeout = string.Empty;
				string stCurrentLanguage = string.Empty;
				string stDataSource = string.Empty;
				string stServer = string.Empty;
				string stAddress = string.Empty;
				string stAddr = string.Empty;
				string stNetworkAddress = string.Empty;
				string stEncrypt = string.Empty;
				string stInitialCatalog = string.Empty;
				string stDatabase = string.Empty;
				string stIntegratedSecurity = string.Empty;
				string stTrusted_Connection = string.Empty;
				string stNetworkLibrary = string.Empty;
				string stNet = string.Empty;
				string stPacketSize = string.Empty;
				string stPassword = string.Empty;
				string stPwd = string.Empty;
				string stPersistSecurityInfo = string.Empty;
				string stUserID = string.Empty;
				string stUid = string.Empty;
				string stWorkstationID = string.Empty;
				string stConnectionLifetime = string.Empty;
				string stConnectionReset = string.Empty;
				string stEnlist = string.Empty;
				string stMaxPoolSize = string.Empty;
				string stMinPoolSize = string.Empty;
				string stPooling = string.Empty;

				// String values are appended as they stand, except that a value containing ';' is
				// put in double quotes, with its own double quotes doubled, so that SqlConnection
				// reads it whole. Parse does not read quotes and still splits such a value, as it
				// does one containing a single '='.
				stApplicationName = (ApplicationName == string.Empty || ApplicationName == null) ? string.Empty : "Application Name=" + QuoteValue(ApplicationName) + ";";
				connectionstring.Append(stApplicationName);
				stAttachDBFilename = (AttachDBFilename == string.Empty || AttachDBFilename == null) ? string.Empty : "AttachDBFilename=" + QuoteValue(AttachDBFilename) + ";";
				stextendedproperties = (extendedproperties == string.Empty || extendedproperties == null) ? string.Empty : "extended properties=" + QuoteValue(extendedproperties) + ";";
				stInitialFileName = (InitialFileName == string.Empty || InitialFileName == null) ? string.Empty : "Initial File Name=" + QuoteValue(InitialFileName) + ";";
				// Only one member of the file group is appended; the pieces built for the
				// lower-priority members are dropped.
				if (stAttachDBFilename != string.Empty)
					connectionstring.Append(stAttachDBFilename);
				else if (stextendedproperties != string.Empty)
					connectionstring.Append(stextendedproperties);
				else if (stInitialFileName != string.Empty)
					connectionstring.Append(stInitialFileName);
				// Numbers are written with int.ToString, and 0 is treated as unset, so an explicit
				// zero timeout cannot be expressed.
				stConnectTimeout = (ConnectTimeout == 0) ? string.Empty : "Connect Timeout=" + ConnectTimeout.ToString() + ";";
				stConnectionTimeout = (ConnectionTimeout == 0) ? string.Empty : "Connection Timeout=" + ConnectionTimeout.ToString() + ";";
				if (stConnectTimeout != string.Empty)
					connectionstring.Append(stConnectTimeout);
				else if (stConnectionTimeout != string.Empty)
					connectionstring.Append(stConnectionTimeout);
				stCurrentLanguage = (CurrentLanguage == string.Empty || CurrentLanguage == null) ? string.Empty : "Current Language=" + QuoteValue(CurrentLanguage) + ";";
				connectionstring.Append(stCurrentLanguage);
				stDataSource = (DataSource == string.Empty || DataSource == null) ? string.Empty : "Data Source=" + QuoteValue(DataSource) + ";";
				stServer = (Server == string.Empty || Server == null) ? string.Empty : "Server=" + QuoteValue(Server) + ";";
				stAddress = (Address == string.Empty || Address == null) ? string.Empty : "Address=" + QuoteValue(Address) + ";";
				stAddr = (Addr == string.Empty || Addr == null) ? string.Empty : "Addr=" + QuoteValue(Addr) + ";";
				stNetworkAddress = (NetworkAddress == string.Empty || NetworkAddress == null) ? string.Empty : "Network Address=" + QuoteValue(NetworkAddress) + ";";
				// Example: DataSource "srv" and Server "x" both set gives "Data Source=srv;", and
				// Server is lost from the output.
				if (stDataSource != string.Empty)
					connectionstring.Append(stDataSource);
				else if (stServer != string.Empty)
					connectionstring.Append(stServer);
				else if (stAddress != string.Empty)
					connectionstring.Append(stAddress);
				else if (stAddr != string.Empty)
					connectionstring.Append(stAddr);
				else if (stNetworkAddress != string.Empty)
					connectionstring.Append(stNetworkAddress);
				stEncrypt = string.Empty;
				// Enum values are written in lower case; Parse upper-cases them when reading back.
				// The default branch catches values cast from outside the enum and writes nothing
				// for them.
				switch (Encrypt)
				{
					case EncryptArguments.None:
						stEncrypt = string.Empty;
						break;
					case EncryptArguments.True:
						stEncrypt = "Encrypt=true;";
						break;
					case EncryptArguments.False:
						stEncrypt = "Encrypt=false;";
						break;
					case EncryptArguments.Yes:
						stEncrypt = "Encrypt=yes;";
						break;
					case EncryptArguments.No:
						stEncrypt = "Encrypt=no;";
						break;
					default:
						stEncrypt = string.Empty;
						break;
				}
				connectionstring.Append(stEncrypt);
				stInitialCatalog = (InitialCatalog == string.Empty || InitialCatalog == null) ? string.Empty : "Initial Catalog=" + QuoteValue(InitialCatalog) + ";";
				stDatabase = (Database == string.Empty || Database == null) ? string.Empty : "Database=" + QuoteValue(Database) + ";";
				if (stInitialCatalog != string.Empty)
					connectionstring.Append(stInitialCatalog);
				else if (stDatabase != string.Empty)
					connectionstring.Append(stDatabase);
				// Both security pieces are computed first; the chain after the Trusted_Connection
				// switch then picks one.
				stIntegratedSecurity = string.Empty;
				switch (IntegratedSecurity)
				{
					case IntegratedSecurityArguments.None:
						stIntegratedSecurity = string.Empty;
						break;
					case IntegratedSecurityArguments.True:
						stIntegratedSecurity = "Integrated Security=true;";
						break;
					case IntegratedSecurityArguments.False:
						stIntegratedSecurity = "Integrated Security=false;";
						break;
					case IntegratedSecurityArguments.Yes:
						stIntegratedSecurity = "Integrated Security=yes;";
						break;
					case IntegratedSecurityArguments.No:
						stIntegratedSecurity = "Integrated Security=no;";
						break;
					case IntegratedSecurityArguments.SSPI:
						stIntegratedSecurity = "Integrated Security=sspi;";
						break;
					default:
						stIntegratedSecurity = string.Empty;
						break;
				}
				// Mirrors the IntegratedSecurity switch but writes the Trusted_Connection keyword.
				stTrusted_Connection = string.Empty;
				switch (Trusted_Connection)
				{
					case IntegratedSecurityArguments.None:
						stTrusted_Connection = string.Empty;
						break;
					case IntegratedSecurityArguments.True:
						stTrusted_Connection = "Trusted_Connection=true;";
						break;
					case IntegratedSecurityArguments.False:
						stTrusted_Connection = "Trusted_Connection=false;";
						break;
					case IntegratedSecurityArguments.Yes:
						stTrusted_Connection = "Trusted_Connection=yes;";
						break;
					case IntegratedSecurityArguments.No:
						stTrusted_Connection = "Trusted_Connection=no;";
						break;
					case IntegratedSecurityArguments.SSPI:
						stTrusted_Connection = "Trusted_Connection=sspi;";
						break;
					default:
						stTrusted_Connection = string.Empty;
						break;
				}
				// IntegratedSecurity wins. For example, IntegratedSecurity None with
				// Trusted_Connection Yes gives "Trusted_Connection=yes;".
				if (stIntegratedSecurity != string.Empty)
					connectionstring.Append(stIntegratedSecurity);
				else if (stTrusted_Connection != string.Empty)
					connectionstring.Append(stTrusted_Connection);
				stNetworkLibrary = (NetworkLibrary == string.Empty || NetworkLibrary == null) ? string.Empty : "Network Library=" + QuoteValue(NetworkLibrary) + ";";
				stNet = (Net == string.Empty || Net == null) ? string.Empty : "Net=" + QuoteValue(Net) + ";";
				if (stNetworkLibrary != string.Empty)
					connectionstring.Append(stNetworkLibrary);
				else if (stNet != string.Empty)
					connectionstring.Append(stNet);
				// Uses long.ToString because PacketSize is a long; 0 is left out.
				stPacketSize = (PacketSize == 0) ? string.Empty : "Packet Size=" + PacketSize.ToString() + ";";
				connectionstring.Append(stPacketSize);
				stPassword = (Password == string.Empty || Password == null) ? string.Empty : "Password=" + QuoteValue(Password) + ";";
				stPwd = (Pwd == string.Empty || Pwd == null) ? string.Empty : "Pwd=" + QuoteValue(Pwd) + ";";
				// Only one of Password or Pwd is appended, Password first.
				if (stPassword != string.Empty)
					connectionstring.Append(stPassword);
				else if (stPwd != string.Empty)
					connectionstring.Append(stPwd);
				// Persist Security Info is written independently of whether a password was
				// appended.
				stPersistSecurityInfo = string.Empty;
				switch (PersistSecurityInfo)
				{
					case PersistSecurityInfoArguments.None:
						stPersistSecurityInfo = string.Empty;
						break;
					case PersistSecurityInfoArguments.True:
						stPersistSecurityInfo = "Persist Security Info=true;";
						break;
					case PersistSecurityInfoArguments.False:
						stPersistSecurityInfo = "Persist Security Info=false;";
						break;
					case PersistSecurityInfoArguments.Yes:
						stPersistSecurityInfo = "Persist Security Info=yes;";
						break;
					case PersistSecurityInfoArguments.No:
						stPersistSecurityInfo = "Persist Security Info=no;";
						break;
					default:
						stPersistSecurityInfo = string.Empty;
						break;
				}
				connectionstring.Append(stPersistSecurityInfo);
				stUserID = (UserID == string.Empty || UserID == null) ? string.Empty : "User ID=" + QuoteValue(UserID) + ";";
				stUid = (Uid == string.Empty || Uid == null) ? string.Empty : "Uid=" + QuoteValue(Uid) + ";";
				// Only one of User ID or Uid is appended, User ID first.
				if (stUserID != string.Empty)
					connectionstring.Append(stUserID);
				else if (stUid != string.Empty)
					connectionstring.Append(stUid);
				stWorkstationID = (WorkstationID == string.Empty || WorkstationID == null) ? string.Empty : "Workstation ID=" + QuoteValue(WorkstationID) + ";";
				connectionstring.Append(stWorkstationID);
				// Emitted only for a non-zero value.
				stConnectionLifetime = (ConnectionLifetime == 0) ? string.Empty : "Connection Lifetime=" + ConnectionLifetime.ToString() + ";";
				connectionstring.Append(stConnectionLifetime);
				stConnectionReset = string.Empty;
				switch (ConnectionReset)
				{
					case ConnectionResetArguments.None:
						stConnectionReset = string.Empty;
						break;
					case ConnectionResetArguments.True:
						stConnectionReset = "Connection Reset=true;";
						break;
					case ConnectionResetArguments.False:
						stConnectionReset = "Connection Reset=false;";
						break;
					case ConnectionResetArguments.Yes:
						stConnectionReset = "Connection Reset=yes;";
						break;
					case ConnectionResetArguments.No:
						stConnectionReset = "Connection Reset=no;";
						break;
					default:
						stConnectionReset = string.Empty;
						break;
				}
				connectionstring.Append(stConnectionReset);
				stEnlist = string.Empty;
				switch (Enlist)
				{
					case EnlistArguments.None:
						stEnlist = string.Empty;
						break;
					case EnlistArguments.True:
						stEnlist = "Enlist=true;";
						break;
					case EnlistArguments.False:
						stEnlist = "Enlist=false;";
						break;
					case EnlistArguments.Yes:
						stEnlist = "Enlist=yes;";
						break;
					case EnlistArguments.No:
						stEnlist = "Enlist=no;";
						break;
					default:
						stEnlist = string.Empty;
						break;
				}
				connectionstring.Append(stEnlist);
				// Max Pool Size is emitted before Min Pool Size whenever both are non-zero.
				stMaxPoolSize = (MaxPoolSize == 0) ? string.Empty : "Max Pool Size=" + MaxPoolSize.ToString() + ";";
				connectionstring.Append(stMaxPoolSize);
				stMinPoolSize = (MinPoolSize == 0) ? string.Empty : "Min Pool Size=" + MinPoolSize.ToString() + ";";
				connectionstring.Append(stMinPoolSize);
				stPooling = string.Empty;
				switch (Pooling)
				{
					case PoolingArguments.None:
						stPooling = string.Empty;
						break;
					case PoolingArguments.True:
						stPooling = "Pooling=true;";
						break;
					case PoolingArguments.False:
						stPooling = "Pooling=false;";
						break;
					case PoolingArguments.Yes:
						stPooling = "Pooling=yes;";
						break;
					case PoolingArguments.No:
						stPooling = "Pooling=no;";
						break;
					default:
						stPooling = string.Empty;
						break;
				}
				connectionstring.Append(stPooling);

				// A non-empty result always ends with ';'. Example: DataSource "srv",
				// InitialCatalog "db" and IntegratedSecurity SSPI give "Data Source=srv;Initial
				// Catalog=db;Integrated Security=sspi;".
				return connectionstring.ToString();
			}
			catch
			{
				// Any exception yields an empty string, which looks the same as an instance with
				// nothing set.
				return string.Empty;
			}
		}

		/// <summary>
		/// Splits the input into ';' separated pairs and assigns each recognised keyword to its
		/// property. Keywords absent from the input keep their current values. When a keyword
		/// repeats, the last occurrence wins. An exception ends the loop silently, and the
		/// assignments made before it stay in place.
		/// </summary>
		public void Parse(string src)
		{
			try
			{
				// Null or empty input returns at once and changes nothing.
				if (src != null && src != string.Empty)
				{
					// Protects a doubled "==" from the '=' split and restores it afterwards.
					// Example: "Pwd=a==b" becomes "Pwd=a#Equal#b", splits into "Pwd" and
					// "a#Equal#b", and Pwd ends up "a==b".
					src = src.Replace("==", "#Equal#");
					// Empty segments, such as the one after a trailing ';', contain no '=' and are
					// skipped by the length check below.
					string[] connectarguments = src.Split(';');
					string[] singleargument;
					foreach (string a in connectarguments)
					{
						singleargument = a.Split('=');
						// Pairs must contain exactly one '='. "Server=a=b" splits into three parts
						// and is skipped whole.
						if (singleargument.Length == 2)
						{
							singleargument[0] = singleargument[0].Replace("#Equal#", "==");
							singleargument[1] = singleargument[1].Replace("#Equal#", "==");
							// An empty key or value is skipped, so "Server=" leaves an earlier
							// Server value unchanged.
							if (singleargument[0].Length != 0 && singleargument[1].Length != 0)
							{
								// The key is trimmed and upper-cased, but string values are kept
								// as given. Example: "Server = s1" sets Server to " s1". Only the
								// spellings listed below match; "Trusted Connection" with a space,
								// for instance, is not recognised.
								switch (singleargument[0].ToUpper().Trim())
								{
									case "APPLICATION NAME":
										ApplicationName = singleargument[1];
										break;
									case "ATTACHDBFILENAME":
										AttachDBFilename = singleargument[1];
										break;
									case "EXTENDED PROPERTIES":
										extendedproperties = singleargument[1];
										break;
									case "INITIAL FILE NAME":
										InitialFileName = singleargument[1];
										break;
									case "CONNECT TIMEOUT":
										// int.Parse throws on non-numeric or out-of-range text.
										// The catch at the end then stops parsing, so keywords
										// after this one are not read.
										ConnectTimeout = int.Parse(singleargument[1]);
										break;
									case "CONNECTION TIMEOUT":
										ConnectionTimeout = int.Parse(singleargument[1]);
										break;
									case "CURRENT LANGUAGE":
										CurrentLanguage = singleargument[1];
										break;
									case "DATA SOURCE":
										DataSource = singleargument[1];
										break;
									case "SERVER":
										Server = singleargument[1];
										break;
									case "ADDRESS":
										Address = singleargument[1];
										break;
									case "ADDR":
										Addr = singleargument[1];
										break;
									case "NETWORK ADDRESS":
										NetworkAddress = singleargument[1];
										break;
									case "ENCRYPT":
										// Values are matched after trimming and upper-casing. Any
										// other text, for example "1", resets Encrypt to None.
										switch (singleargument[1].ToUpper().Trim())
										{
											case "TRUE":
												Encrypt = EncryptArguments.True;
												break;
											case "FALSE":
												Encrypt = EncryptArguments.False;
												break;
											case "YES":
												Encrypt = EncryptArguments.Yes;
												break;
											case "NO":
												Encrypt = EncryptArguments.No;
												break;
											default:
												Encrypt = EncryptArguments.None;
												break;
										}
										break;
									case "INITIAL CATALOG":
										InitialCatalog = singleargument[1];
										break;
									case "DATABASE":
										Database = singleargument[1];
										break;
									case "INTEGRATED SECURITY":
										// Also accepts SSPI. Any unrecognised value resets
										// IntegratedSecurity to None.
										switch (singleargument[1].ToUpper().Trim())
										{
											case "TRUE":
												IntegratedSecurity = IntegratedSecurityArguments.True;
												break;
											case "FALSE":
												IntegratedSecurity = IntegratedSecurityArguments.False;
												break;
											case "YES":
												IntegratedSecurity = IntegratedSecurityArguments.Yes;
												break;
											case "NO":
												IntegratedSecurity = IntegratedSecurityArguments.No;
												break;
											case "SSPI":
												IntegratedSecurity = IntegratedSecurityArguments.SSPI;
												break;
											default:
												IntegratedSecurity = IntegratedSecurityArguments.None;
												break;
										}
										break;
									case "TRUSTED_CONNECTION":
										switch (singleargument[1].ToUpper().Trim())
										{
											case "TRUE":
												Trusted_Connection = IntegratedSecurityArguments.True;
												break;
											case "FALSE":
												Trusted_Connection = IntegratedSecurityArguments.False;
												break;
											case "YES":
												Trusted_Connection = IntegratedSecurityArguments.Yes;
												break;
											case "NO":
												Trusted_Connection = IntegratedSecurityArguments.No;
												break;
											case "SSPI":
												Trusted_Connection = IntegratedSecurityArguments.SSPI;
												break;
											default:
												Trusted_Connection = IntegratedSecurityArguments.None;
												break;
										}
										break;
									case "NETWORK LIBRARY":
										NetworkLibrary = singleargument[1];
										break;
									case "NET":
										Net = singleargument[1];
										break;
									case "PACKET SIZE":
										// long.Parse has the same failure behaviour as the int
										// cases above.
										PacketSize = long.Parse(singleargument[1]);
										break;
									case "PASSWORD":
										Password = singleargument[1];
										break;
									case "PWD":
										Pwd = singleargument[1];
										break;
									case "PERSIST SECURITY INFO":
										switch (singleargument[1].ToUpper().Trim())
										{
											case "TRUE":
												PersistSecurityInfo = PersistSecurityInfoArguments.True;
												break;
											case "FALSE":
												PersistSecurityInfo = PersistSecurityInfoArguments.False;
												break;
											case "YES":
												PersistSecurityInfo = PersistSecurityInfoArguments.Yes;
												break;
											case "NO":
												PersistSecurityInfo = PersistSecurityInfoArguments.No;
												break;
											default:
												PersistSecurityInfo = PersistSecurityInfoArguments.None;
												break;
										}
										break;
									case "USER ID":
										UserID = singleargument[1];
										break;
									case "UID":
										Uid = singleargument[1];
										break;
									case "WORKSTATION ID":
										WorkstationID = singleargument[1];
										break;
									case "CONNECTION LIFETIME":
										ConnectionLifetime = int.Parse(singleargument[1]);
										break;
									case "CONNECTION RESET":
										switch (singleargument[1].ToUpper().Trim())
										{
											case "TRUE":
												ConnectionReset = ConnectionResetArguments.True;
												break;
											case "FALSE":
												ConnectionReset = ConnectionResetArguments.False;
												break;
											case "YES":
												ConnectionReset = ConnectionResetArguments.Yes;
												break;
											case "NO":
												ConnectionReset = ConnectionResetArguments.No;
												break;
											default:
												ConnectionReset = ConnectionResetArguments.None;
												break;
										}
										break;
									case "ENLIST":
										switch (singleargument[1].ToUpper().Trim())
										{
											case "TRUE":
												Enlist = EnlistArguments.True;
												break;
											case "FALSE":
												Enlist = EnlistArguments.False;
												break;
											case "YES":
												Enlist = EnlistArguments.Yes;
												break;
											case "NO":
												Enlist = EnlistArguments.No;
												break;
											default:
												Enlist = EnlistArguments.None;
												break;
										}
										break;
									case "MAX POOL SIZE":
										// Stored as read, with no comparison against MinPoolSize.
										MaxPoolSize = int.Parse(singleargument[1]);
										break;
									case "MIN POOL SIZE":
										MinPoolSize = int.Parse(singleargument[1]);
										break;
									case "POOLING":
										switch (singleargument[1].ToUpper().Trim())
										{
											case "TRUE":
												Pooling = PoolingArguments.True;
												break;
											case "FALSE":
												Pooling = PoolingArguments.False;
												break;
											case "YES":
												Pooling = PoolingArguments.Yes;
												break;
											case "NO":
												Pooling = PoolingArguments.No;
												break;
											default:
												Pooling = PoolingArguments.None;
												break;
										}
										// The switch has no default branch, so unknown keywords
										// are ignored without error.
										break;
								};
							}
						}
					}
				}
			}
			catch
			{
			}
		}

        /// <summary>
        /// Puts every field in its unset state: empty strings, zero numbers and None enums. The
        /// constructor is its only caller, so Parse never clears fields this way.
        /// </summary>
        private void Declare()
        {
			this.P_ApplicationName = string.Empty;

			this.P_AttachDBFilename = string.Empty;

			this.P_extendedproperties = string.Empty;

			this.P_InitialFileName = string.Empty;

			this.P_ConnectTimeout = 0;

			this.P_ConnectionTimeout = 0;

			this.P_CurrentLanguage = string.Empty;

			this.P_DataSource = string.Empty;

			this.P_Server = string.Empty;

			this.P_Address = string.Empty;

			this.P_Addr = string.Empty;

			this.P_NetworkAddress = string.Empty;

			this.P_Encrypt = EncryptArguments.None;

			this.P_InitialCatalog = string.Empty;

			this.P_Database = string.Empty;

			this.P_IntegratedSecurity = IntegratedSecurityArguments.None;

			this.P_Trusted_Connection = IntegratedSecurityArguments.None;

			this.P_NetworkLibrary = string.Empty;

			this.P_Net = string.Empty;

			this.P_PacketSize = 0;

			this.P_Password = string.Empty;

			this.P_Pwd = string.Empty;

			this.P_PersistSecurityInfo = PersistSecurityInfoArguments.None;

			this.P_UserID = string.Empty;

			this.P_Uid = string.Empty;

			this.P_WorkstationID = string.Empty;

			this.P_ConnectionLifetime = 0;

			this.P_ConnectionReset = ConnectionResetArguments.None;

			this.P_Enlist = EnlistArguments.None;

			this.P_MaxPoolSize = 0;

			this.P_MinPoolSize = 0;

			this.P_Pooling = PoolingArguments.None;
        }
	}
}
