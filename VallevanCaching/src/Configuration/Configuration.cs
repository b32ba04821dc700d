using Vallevan.Data;

namespace Vallevan.Configuration
{
	/// <summary>The settings a product hands to the runtime.</summary>
	public interface IVallevanConfiguration
	{
	}

	/// <summary>A data adapter factory that also carries the configuration it works with.</summary>
	public interface IConnectedDataAdapterFactory : IDataAdapterFactory
	{
		object EnterpriseLibraryConfigurationContext { get; set; }
		IVallevanConfiguration IVallevanConfiguration { get; set; }
	}

	/// <summary>The configuration of the whole process.</summary>
	public class Configuration
	{
		private static IVallevanConfiguration s_Instance;

		public static IVallevanConfiguration Instance
		{
			get { return s_Instance; }
			set { s_Instance = value; }
		}
	}

	/// <summary>The caching library's configuration context for the whole process.</summary>
	public class EnterpriseLibrary
	{
		private static readonly EnterpriseLibrary s_Instance = new EnterpriseLibrary();

		public static EnterpriseLibrary Instance
		{
			get { return s_Instance; }
		}

		public object ConfigurationContext { get; set; }
	}
}
