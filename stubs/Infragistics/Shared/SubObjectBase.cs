// Stand-in for the UI library's shared base of sub-objects (explorer bar groups and items), which
// no registry here serves: the code casts items to it to read their Tag.
namespace Infragistics.Shared
{
    public abstract class SubObjectBase
    {
        public object Tag { get; set; }
    }
}
