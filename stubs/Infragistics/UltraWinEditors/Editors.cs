// Stand-in for the UI library's editors and masked edit, which no registry here serves: text
// boxes with a bindable Value (ValueChanged), parsed by editor kind (text, number, currency,
// date; DBNull when empty and nullable, null for a date cleared), right-hand editor buttons raising
// EditorButtonClick, a check box with a bindable CheckedValue, and a combo over value-list items. Only
// the members the project's code uses; appearances and display styles are plain properties, masks refuse the keys
// they can't take (number masks).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win
{
    public enum SpinButtonDisplayStyle { None, OnRight, OnLeft }
}

namespace Infragistics.Win.UltraWinEditors
{
    public enum NumericType { Integer, Double, Decimal }

    public delegate void EditorButtonEventHandler(object sender, EditorButtonEventArgs e);

    public class EditorButtonEventArgs : EventArgs
    {
        public EditorButtonEventArgs(EditorButtonBase button, object context) { Button = button; Context = context; }
        public EditorButtonBase Button { get; private set; }
        public object Context { get; private set; }
    }

    public abstract class EditorButtonBase
    {
        public string Key { get; set; }
        public object Tag { get; set; }
        private Appearance appearance;
        public Appearance Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
    }

    public class EditorButton : EditorButtonBase
    {
        public EditorButton() { }
        public EditorButton(string key) { Key = key; }
        public string Text { get; set; }
        public UIElementButtonStyle ButtonStyle { get; set; }
    }

    // The editor's right-hand buttons: each one added shows as a small button inside the editor.
    public class EditorButtonsCollection : IEnumerable
    {
        private readonly List<EditorButtonBase> list = new List<EditorButtonBase>();
        private readonly Control owner;
        private readonly Action<EditorButtonBase> click;
        internal EditorButtonsCollection(Control owner, Action<EditorButtonBase> click) { this.owner = owner; this.click = click; }

        public int Count { get { return list.Count; } }
        public EditorButtonBase this[int index] { get { return list[index]; } }

        public EditorButtonBase Add(EditorButtonBase button)
        {
            list.Add(button);
            var eb = button as EditorButton;
            var b = new Button { Text = eb != null && !string.IsNullOrEmpty(eb.Text) ? eb.Text : "...", Dock = DockStyle.Right, Width = 22, Cursor = Cursors.Default, TabStop = false };
            // The editor keeps the focus, as the real one does: under Mono no window has it once a picker
            // the button opened has closed, so the dialog's keys (Esc, F3) went nowhere.
            b.Click += delegate { click(button); if (owner.FindForm() != null && !owner.FindForm().ContainsFocus) owner.Focus(); };
            owner.Controls.Add(b);
            return button;
        }

        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public abstract class TextEditorControlBase : TextBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        private readonly EditorButtonsCollection buttonsRight;
        protected bool settingValue;

        protected TextEditorControlBase() { buttonsRight = new EditorButtonsCollection(this, OnEditorButtonClick); }

        public event EventHandler ValueChanged;
        public event EditorButtonEventHandler EditorButtonClick;

        public EditorButtonsCollection ButtonsRight { get { return buttonsRight; } }
        private Appearance appearance;
        public Appearance Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
        public new UIElementBorderStyle BorderStyle { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public DefaultableBoolean UseFlatMode { get; set; }
        public bool Nullable { get; set; }
        public bool AlwaysInEditMode { get; set; }
        public string NullText { get; set; }
        public string FormatString { get; set; }

        public object Value
        {
            get
            {
                if (Text.Trim().Length == 0) return EmptyValue;
                try { return Parse(Text.Trim()); }
                catch (FormatException) { return EmptyValue; }
                catch (OverflowException) { return EmptyValue; }
            }
            set
            {
                settingValue = true;
                try { Text = value == null || value is DBNull ? "" : Format(value); }
                finally { settingValue = false; }
                OnValueChanged(EventArgs.Empty);
            }
        }

        protected virtual object EmptyValue { get { return DBNull.Value; } }
        protected virtual object Parse(string text) { return text; }
        protected virtual string Format(object value) { return Convert.ToString(value, CultureInfo.CurrentCulture); }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (IsValue(Text.Trim()) && !settingValue) OnValueChanged(EventArgs.Empty);
        }

        // Whether a text is a value (a half-typed date is none).
        protected virtual bool IsValue(string text) { return true; }

        protected virtual void OnValueChanged(EventArgs e) { if (ValueChanged != null) ValueChanged(this, e); }

        private void OnEditorButtonClick(EditorButtonBase button)
        {
            if (EditorButtonClick != null) EditorButtonClick(this, new EditorButtonEventArgs(button, null));
        }

        // A press is dropped, as .NET drops it, when its button came up during the focus change it caused (a Validating
        // handler that pumps messages handles the release first): Mono still captured the mouse, and the next click was lost.
        private MouseButtons? buttonsAtPress;

        protected override void WndProc(ref Message m)
        {
            if (m.Msg != 0x201) { base.WndProc(ref m); return; } // WM_LBUTTONDOWN
            buttonsAtPress = MouseButtons;
            try { base.WndProc(ref m); }
            finally { buttonsAtPress = null; }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            if (buttonsAtPress.HasValue && buttonsAtPress != MouseButtons) { Capture = false; return; }
            base.OnMouseDown(e);
        }
    }

    public class UltraTextEditor : TextEditorControlBase
    {
        protected override object EmptyValue { get { return Nullable ? (object)DBNull.Value : ""; } }
    }

    public abstract class UltraWinEditorMaskedControlBase : TextEditorControlBase
    {
        public string MaskInput { get; set; }
        public char PromptChar { get; set; }
        public object MinValue { get; set; }
        public object MaxValue { get; set; }
        public Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation TabNavigation { get; set; }
        public SpinButtonDisplayStyle SpinButtonDisplayStyle { get; set; }

        // Whether a number mask ("{LOC}-nnn.nn", "##") takes a typed key, as the real mask does: a digit while the mask has a
        // place for it before or after the decimal separator, that separator once where it has decimals, a leading minus where it has one.
        protected bool NumberMaskTakes(string mask, char key)
        {
            string c = key.ToString(), rest = Text.Remove(SelectionStart, SelectionLength);
            var nf = CultureInfo.CurrentCulture.NumberFormat;
            int dot = mask.IndexOf('.'), sep = rest.IndexOf(nf.NumberDecimalSeparator);
            bool decimals = sep >= 0 && SelectionStart > sep;
            string places = dot < 0 ? mask : decimals ? mask.Substring(dot) : mask.Remove(dot), typed = sep < 0 ? rest : decimals ? rest.Substring(sep) : rest.Remove(sep);
            return char.IsControl(key) || (char.IsDigit(key) && (mask.IndexOfAny(new[] { 'n', '#' }) < 0 || typed.Count(char.IsDigit) < places.Count(p => p == 'n' || p == '#')))
                || (c == nf.NumberDecimalSeparator && dot >= 0 && sep < 0) || (c == nf.NegativeSign && mask.Contains("-") && SelectionStart == 0 && !rest.StartsWith(c));
        }
    }

    public class UltraNumericEditor : UltraWinEditorMaskedControlBase
    {
        public NumericType NumericType { get; set; }

        protected override object EmptyValue { get { return Nullable ? (object)DBNull.Value : Parse("0"); } }

        protected override object Parse(string text)
        {
            decimal d = decimal.Parse(text, NumberStyles.Any, CultureInfo.CurrentCulture);
            if (NumericType == NumericType.Double) return (double)d;
            if (NumericType == NumericType.Decimal) return d;
            return (int)Math.Round(d);
        }

        // A key the mask can't take is refused (a dot typed in hr-HR is none, and "1.5" was read as 15; a third decimal
        // typed in "nnn.nn" was shown, not saved).
        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            e.Handled = !NumberMaskTakes(MaskInput ?? (NumericType == NumericType.Integer ? "-" : "-."), e.KeyChar);
            base.OnKeyPress(e);
        }

        protected override string Format(object value)
        {
            var f = value as IFormattable;
            return f != null ? f.ToString(FormatString, CultureInfo.CurrentCulture) : Convert.ToString(value, CultureInfo.CurrentCulture);
        }
    }

    public class UltraCurrencyEditor : UltraNumericEditor
    {
        public UltraCurrencyEditor() { NumericType = NumericType.Decimal; }
    }

    public class UltraDateTimeEditor : UltraWinEditorMaskedControlBase
    {
        public DateTime DateTime { get { var v = Value; return v is DateTime ? (DateTime)v : DateTime.MinValue; } set { Value = value; } }

        // Masked as the short date (d.M.yyyy. in hr-HR): a text is a new value only when empty or a whole date;
        // while it is half typed, Value stays the last whole date. Emptied, it is null, as the real one's is once cleared.
        private object last;
        protected override object EmptyValue { get { return null; } }

        protected override bool IsValue(string text)
        {
            DateTime d;
            var whole = System.DateTime.TryParseExact(text, CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern, CultureInfo.CurrentCulture, DateTimeStyles.None, out d);
            if (text.Length > 0 && !whole) return false;
            last = whole ? (object)d : null;
            return true;
        }

        // A date the form's code puts in while the field is being typed in is selected, so what is typed next
        // replaces it, as typing over the real one's mask does.
        protected override void OnTextChanged(EventArgs e)
        {
            if (settingValue && Focused) SelectAll();
            base.OnTextChanged(e);
        }

        protected override object Parse(string text)
        {
            // A date typed without the pattern's last dot is whole when read, as the mask's literal closes it.
            if (!IsValue(text)) IsValue(text + ".");
            return last;
        }

        // Leaving the field closes a date typed without the pattern's last dot, as the mask's literal does.
        protected override void OnValidating(CancelEventArgs e)
        {
            if (!IsValue(Text.Trim()) && IsValue(Text.Trim() + ".")) Value = last;
            base.OnValidating(e);
        }

        protected override string Format(object value)
        {
            return value is DateTime ? ((DateTime)value).ToString(string.IsNullOrEmpty(FormatString) ? "d" : FormatString, CultureInfo.CurrentCulture) : Convert.ToString(value, CultureInfo.CurrentCulture);
        }
    }

    public class UltraCheckEditor : CheckBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        public event EventHandler CheckedValueChanged;

        // Bound as "CheckedValue": True/False, DBNull for the indeterminate state.
        public object CheckedValue
        {
            get { return CheckState == CheckState.Indeterminate ? (object)DBNull.Value : Checked; }
            set
            {
                if (value == null || value is DBNull) CheckState = CheckState.Indeterminate;
                else Checked = Convert.ToBoolean(value);
            }
        }

        protected override void OnCheckStateChanged(EventArgs e)
        {
            base.OnCheckStateChanged(e);
            if (CheckedValueChanged != null) CheckedValueChanged(this, e);
        }
    }

    public class UltraComboEditor : ComboBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        private readonly ValueListItemsCollection items;

        public UltraComboEditor() { items = new ValueListItemsCollection(i => base.Items.Add(i)); }

        public event EventHandler ValueChanged;

        public new ValueListItemsCollection Items { get { return items; } }
        public bool LimitToList { get; set; }
        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
        public bool Nullable { get; set; }

        // The selected item's data value, else the typed text (Nothing when empty).
        public object Value
        {
            get
            {
                var i = SelectedItem as ValueListItem;
                if (i != null) return i.DataValue;
                return Text.Length == 0 ? null : Text;
            }
            set
            {
                foreach (ValueListItem i in items)
                    if (Equals(i.DataValue, value) || (i.DataValue != null && value != null && i.DataValue.ToString() == value.ToString()))
                    {
                        SelectedItem = i;
                        return;
                    }
                SelectedIndex = -1;
                Text = value == null || value is DBNull ? "" : value.ToString();
            }
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            if (ValueChanged != null) ValueChanged(this, e);
        }
    }

    public class UltraPictureBox : PictureBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        public Color BorderShadowColor { get; set; }
        public ScaleImage ScaleImage { get; set; }
    }
}

namespace Infragistics.Win.UltraWinMaskedEdit
{
    public enum EditAsType { UseSpecifiedMask, LeaveAsIs, String, Text, AlwaysUpperCase, Integer, Number, NumericString, Double, Currency, Date, Time, DateTime }
    public enum MaskedEditTabNavigation { NextControl, NextSection }
    public enum SpinButtonStyle { None, Default }

    public delegate void MaskChangedEventHandler(object sender, MaskChangedEventArgs e);

    public class MaskChangedEventArgs : EventArgs { }

    // Value follows EditAs: a number for Double/Number/Currency, the text otherwise (Integer masks keep
    // their typed digits, e.g. "01", as the callers join them into run codes); when empty "" in the text
    // modes, DBNull in the others.
    public class UltraMaskedEdit : Infragistics.Win.UltraWinEditors.UltraWinEditorMaskedControlBase
    {
        public event MaskChangedEventHandler MaskChanged;

        public EditAsType EditAs { get; set; }
        public string InputMask { get; set; }
        public SpinButtonStyle SpinButtonStyle { get; set; }

        protected override object EmptyValue { get { return EditAs == EditAsType.String || EditAs == EditAsType.Text || EditAs == EditAsType.LeaveAsIs || EditAs == EditAsType.AlwaysUpperCase ? (object)"" : DBNull.Value; } }

        protected override object Parse(string text)
        {
            switch (EditAs)
            {
                case EditAsType.Double: return double.Parse(text, NumberStyles.Any, CultureInfo.CurrentCulture);
                case EditAsType.Number:
                case EditAsType.Currency: return decimal.Parse(text, NumberStyles.Any, CultureInfo.CurrentCulture);
                case EditAsType.AlwaysUpperCase: return text.ToUpper(CultureInfo.CurrentCulture);
                default: return text;
            }
        }

        // A number shows the decimals its mask has, with the mask's group separators ("{LOC} n,nnn,nnn.nn": 3.000,00).
        protected override string Format(object value)
        {
            int dot = (InputMask ?? "").LastIndexOf('.');
            return dot >= 0 && value is IFormattable ? ((IFormattable)value).ToString("N" + (InputMask.Length - dot - 1), CultureInfo.CurrentCulture) : base.Format(value);
        }

        // A number mask ("##", "nnnn", "{LOC} n,nnn,nnn.nn") refuses a key it can't take: a letter or an extra digit in a
        // month or year was kept, and a dot typed in an amount was shown while its value was read as thousands.
        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            var mask = (InputMask ?? "").Replace("{LOC}", "");
            if (mask.Length > 0 && mask.All(ch => "n#.,- ".IndexOf(ch) >= 0)) e.Handled = !NumberMaskTakes(mask, e.KeyChar);
            base.OnKeyPress(e);
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (MaskChanged != null) MaskChanged(this, new MaskChangedEventArgs());
        }
    }
}
