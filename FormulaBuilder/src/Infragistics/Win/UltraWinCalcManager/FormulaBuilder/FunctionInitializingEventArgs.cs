using Infragistics.Win.CalcEngine;

namespace Infragistics.Win.UltraWinCalcManager.FormulaBuilder
{
	/// <summary>
	/// Arguments used to perform extra initialization due to the "FuncInitializingExtension" event.
	/// </summary>
	public class FunctionInitializingEventArgs : System.ComponentModel.CancelEventArgs
    {
		/// <summary>
		/// Fixed for the lifetime of the args; a handler cannot swap in another function, only
		/// cancel it through the inherited Cancel flag.
		/// </summary>
		private UltraCalcFunction function  = null;
		private IFormulaProvider formulaProvider = null;

		/// <summary>
		/// Initializes a new instance of the <see cref="FunctionInitializingEventArgs"/> class.
		/// </summary>
		/// <param name="function">The function.</param>
		/// <param name="formulaProvider">The formula provider.</param>
		public FunctionInitializingEventArgs(UltraCalcFunction function, IFormulaProvider formulaProvider) {
			// Neither argument is checked for null, so a handler should test Function and
			// FormulaProvider before use.
			this.function = function;
			this.formulaProvider = formulaProvider;
		}
		/// <summary>
		/// Name of the function that is about to be initialized.
		/// </summary>
		public UltraCalcFunction Function
		{
			get { return function; }
		}


		/// <summary>
		/// Formula provider used in context.
		/// </summary>
		public IFormulaProvider FormulaProvider
		{
			get { return formulaProvider; }
		}
	}
}
