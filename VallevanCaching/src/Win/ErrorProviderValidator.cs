using System.Collections.Generic;
using System.ComponentModel;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace Vallevan.Win
{
	/// <summary>
	/// Checks the text of the controls of a form against the rules set for each (required,
	/// regular expression) and shows each broken rule on the ErrorProvider.
	/// </summary>
	public class ErrorProviderValidator : Component
	{
		private class Rule
		{
			public string DisplayName = string.Empty;
			public bool Required;
			public string RequiredMessage = string.Empty;
			public string RegularExpression = string.Empty;
			public string RegularExpressionMessage = string.Empty;
		}

		private readonly Dictionary<Control, Rule> m_Rules = new Dictionary<Control, Rule>();
		private readonly HashSet<Control> m_Shown = new HashSet<Control>();

		public ErrorProviderValidator(IContainer container)
		{
			if (container != null)
				container.Add(this);
		}

		public ErrorProvider ErrorProvider { get; set; }

		public ToolTip ToolTipProvider { get; set; }

		public void SetDisplayName(Control control, string value) { GetRule(control).DisplayName = value ?? string.Empty; }

		public void SetRequired(Control control, bool value) { GetRule(control).Required = value; }

		public void SetRequiredMessage(Control control, string value) { GetRule(control).RequiredMessage = value ?? string.Empty; }

		public void SetRegularExpression(Control control, string value) { GetRule(control).RegularExpression = value ?? string.Empty; }

		public void SetRegularExpressionMessage(Control control, string value) { GetRule(control).RegularExpressionMessage = value ?? string.Empty; }

		/// <summary>Checks every control again; true when any of them breaks its rule.</summary>
		public bool HasErrors()
		{
			bool hasErrors = false;
			foreach (KeyValuePair<Control, Rule> entry in m_Rules) {
				if (Validate(entry.Key, entry.Value).Length > 0)
					hasErrors = true;
			}
			return hasErrors;
		}

		private Rule GetRule(Control control)
		{
			Rule rule;
			if (!m_Rules.TryGetValue(control, out rule)) {
				rule = new Rule();
				m_Rules.Add(control, rule);
				control.Validated += delegate { Validate(control, rule); };
			}
			return rule;
		}

		private string Validate(Control control, Rule rule)
		{
			string text = control.Text ?? string.Empty;
			string error = string.Empty;
			if (rule.Required && text.Trim().Length == 0)
				error = rule.RequiredMessage.Length > 0 ? rule.RequiredMessage : rule.DisplayName + ": obavezan podatak.";
			else if (rule.RegularExpression.Length > 0 && text.Length > 0 && !Regex.IsMatch(text, "^(?:" + rule.RegularExpression + ")$"))
				error = rule.RegularExpressionMessage.Length > 0 ? rule.RegularExpressionMessage : rule.DisplayName + ": neispravan unos.";
			// The provider is only touched for controls that have or had an error: on Mono it puts its
			// error window into the control's parent, which a tab control (parent of the pages) refuses.
			if (ErrorProvider != null && (error.Length > 0 || m_Shown.Remove(control))) {
				if (error.Length > 0)
					m_Shown.Add(control);
				ErrorProvider.SetError(control, error);
			}
			return error;
		}
	}
}
