using System;
using Infragistics.Win.CalcEngine;

namespace Infragistics.Win.UltraWinCalcManager.FormulaBuilder
{
	/// <summary>
	/// Arguments used to perform extra initialization due to the "InitializingExtension" event.
	/// </summary>
	public class OperandInitializingEventArgs : System.ComponentModel.CancelEventArgs
    {
		/// <summary>
		/// Set only by the constructor and exposed read-only, so a handler can read the operand but
		/// not rename it; null is stored as given and passed through unchecked.
		/// </summary>
		private string operandName		    = null;
		/// <summary>
		/// May be null; nothing here inspects it, so whatever the caller passed is handed to the
		/// handler unchanged.
		/// </summary>
		private Object operandContext	    = null;
		private IFormulaProvider formulaProvider = null;

		/// <summary>
		/// Initializes a new instance of the <see cref="OperandInitializingEventArgs"/> class.
		/// </summary>
		/// <param name="operandName">Name of the operand.</param>
		/// <param name="operandContext">The operand context.</param>
		/// <param name="formulaProvider">The formula provider.</param>
		public OperandInitializingEventArgs(string operandName, Object operandContext, IFormulaProvider formulaProvider) {
			// The inherited Cancel flag starts false, so the operand is kept unless a handler sets
			// Cancel to true.
			this.operandName = operandName;
			this.operandContext= operandContext;
			this.formulaProvider = formulaProvider;
		}
		/// <summary>
		/// Name of the operand that is about to be initialized.
		/// </summary>
		public string OperandName
		{
			get { return operandName; }
		}
		/// <summary>
		/// A user-supplied object that can be used to provide context for the 
		/// calculation.  This is typically used for calculation of reference items.
		/// </summary>
		public Object OperandContext
		{
			get { return operandContext; }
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
