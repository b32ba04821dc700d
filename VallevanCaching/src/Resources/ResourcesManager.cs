namespace Vallevan.Resources
{
	/// <summary>The message and caption texts of the runtime, from the embedded Messages resource.</summary>
	public class ResourcesManager : System.Resources.ResourceManager
	{
		private static readonly ResourcesManager s_Instance = new ResourcesManager();

		private ResourcesManager()
			: base("Vallevan.Resources.Messages", typeof(ResourcesManager).Assembly) { }

		public static ResourcesManager Instance
		{
			get { return s_Instance; }
		}
	}
}
