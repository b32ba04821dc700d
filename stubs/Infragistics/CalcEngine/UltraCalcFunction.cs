// Stand-in for the Infragistics calc engine: the two types the formula builder's event args carry.
// Nothing calls a member of either.
namespace Infragistics.Win.CalcEngine
{
    public abstract class UltraCalcFunction
    {
    }

    public interface IFormulaProvider
    {
    }
}
