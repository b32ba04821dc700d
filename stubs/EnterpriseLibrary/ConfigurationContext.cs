// Stand-in for the caching library's configuration context: the data-layer factories only hand
// it on as a typed value, so it carries nothing.
namespace Microsoft.Practices.EnterpriseLibrary.Configuration
{
    public class ConfigurationContext
    {
    }
}
