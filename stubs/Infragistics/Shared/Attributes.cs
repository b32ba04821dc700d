// Stand-in for the Infragistics UI library, which no registry here serves: plain types with
// only the members the project's code uses.
using System;

namespace Infragistics.Shared
{
    [AttributeUsage(AttributeTargets.Assembly)]
    public sealed class ResourceAssemblyAttribute : Attribute
    {
        public ResourceAssemblyAttribute(string baseName) { BaseName = baseName; }
        public string BaseName { get; private set; }
    }

    [AttributeUsage(AttributeTargets.Assembly, AllowMultiple = true)]
    public sealed class ResourceAttribute : Attribute
    {
        public ResourceAttribute(string resourceName, string assemblyName) { ResourceName = resourceName; AssemblyName = assemblyName; }
        public string ResourceName { get; private set; }
        public string AssemblyName { get; private set; }
    }
}
