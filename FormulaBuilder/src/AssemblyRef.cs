using Infragistics.Shared;
using System.Reflection;

[assembly : ResourceAssemblyAttribute("Infragistics.Win.UltraWinCalcManager.FormulaBuilder.strings")]

[assembly : ResourceAttribute("Infragistics.Win.AppStyling.AppStylingResources.resources", AssemblyRef.AssemblyName)]

/// <summary>
/// Holds compile-time constants only; being const, their values are copied into any code that uses
/// them when that code is built.
/// </summary>
internal class AssemblyRef
{
	#region Constants
	// base name (without extension) of embedded resource file
	public const string BaseResourceName = "Infragistics.Win.UltraWinCalcManager.FormulaBuilder.strings";
	// assembly name. We implement it as a class constant to enable its use in sibling assembly references
	internal const string AssemblyName = "Infragistics.Win.UltraWinCalcManager.v6.2.FormulaBuilder";
	// base name of this product as published by Infragistics (before .Net template expansion)
	private const string AssemblyPrefix = "Infragistics";
	// base name of component library (before .Net template expansion)
	internal const string AssemblyProduct = "Infragistics.Win.UltraWinCalcManager";
	// base string for assembly's "Description" attribute (before .Net template expansion)
	internal const string AssemblyDescriptionBase = "Infragistics UltraCalcManager component designer library";
	
	// assembly configuration (relevant directory name under "bin")
	internal const string Configuration = "Release";
	// suffix added to the product title to mark it as a trial version
	internal const string ProductTitleSuffix = "";
	#endregion // Constants
}
