// Stand-in for the UI library's grid combo, which no registry here serves: a WinForms ComboBox
// over the bound list (DataSource + DataMember, DisplayMember/ValueMember) with a bindable Value
// (ValueChanged), the selected row, right-hand editor buttons and RowSelected. Only the members the
// project's code uses; the drop-down's grid layout is kept as plain properties.
using System;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;

namespace Infragistics.Win.UltraWinGrid
{
    public delegate void RowSelectedEventHandler(object sender, RowSelectedEventArgs e);

    public class UltraCombo : ComboBox, ISupportInitialize
    {
        private readonly UltraGridLayout layout = new UltraGridLayout((UltraGrid)null);
        private readonly EditorButtonsCollection buttonsRight;
        private object dataSource;
        private string dataMember;

        public UltraCombo() { buttonsRight = new EditorButtonsCollection(this, OnEditorButtonClick); }

        public event EventHandler ValueChanged;
        public event EditorButtonEventHandler EditorButtonClick;
        public event RowSelectedEventHandler RowSelected;

        public UltraGridLayout DisplayLayout { get { return layout; } }
        public EditorButtonsCollection ButtonsRight { get { return buttonsRight; } }
        private Appearance buttonAppearance;
        public Appearance ButtonAppearance { get { return buttonAppearance ?? (buttonAppearance = new Appearance()); } set { buttonAppearance = value; } }
        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
        public CharacterCasing CharacterCasing { get; set; }
        public bool LimitToList { get; set; }
        public bool ReadOnly { get; set; }

        public new UltraComboStyle DropDownStyle
        {
            get { return base.DropDownStyle == ComboBoxStyle.DropDownList ? UltraComboStyle.DropDownList : UltraComboStyle.DropDown; }
            set { base.DropDownStyle = value == UltraComboStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown; }
        }

        public new object DataSource { get { return dataSource; } set { dataSource = value; Bind(); } }
        public string DataMember { get { return dataMember; } set { dataMember = value; Bind(); } }

        // A DataSet is bound through its DataMember table. The list goes through a binding source of
        // the combo's own, so that two combos over one table keep their own selections.
        private void Bind()
        {
            var ds = dataSource as DataSet;
            object list = ds != null && !string.IsNullOrEmpty(dataMember) && ds.Tables.Contains(dataMember) ? ds.Tables[dataMember] : dataSource;
            if (ds != null && list == ds) return;
            string display = DisplayMember, value = ValueMember;
            // Rows coming into the list (a Fill) select nothing: the list's own change is seen
            // first, the selection and text that the binding then makes are undone silently.
            var inner = list is IListSource ? ((IListSource)list).GetList() as IBindingList : list as IBindingList;
            if (inner != null) inner.ListChanged += delegate { if (filling == 0) { before = SelectedIndex; beforeText = Text; } filling = 1; };
            var bs = list == null ? null : new BindingSource(list, "");
            base.DataSource = bs;
            if (bs != null) bs.ListChanged += delegate { if (filling > 0 && before < 0 && (SelectedIndex >= 0 || Text != beforeText)) { SelectedIndex = -1; Text = beforeText; } filling = 0; };
            if (!string.IsNullOrEmpty(display)) DisplayMember = display;
            if (!string.IsNullOrEmpty(value)) ValueMember = value;
            SelectedIndex = -1;
        }

        private int filling, before = -1;
        private string beforeText;

        // The selected row's ValueMember value (or the typed text when no row matches); Nothing when empty.
        public object Value
        {
            get
            {
                if (SelectedIndex >= 0) return string.IsNullOrEmpty(ValueMember) ? SelectedItem : SelectedValue;
                return Text.Length == 0 ? null : Text;
            }
            set
            {
                if (value == null || value is DBNull) { SelectedIndex = -1; Text = ""; }
                else
                {
                    if (!string.IsNullOrEmpty(ValueMember) && base.DataSource != null) SelectedValue = value;
                    if (SelectedIndex < 0) Text = value.ToString();
                }
                OnValueChanged(EventArgs.Empty);
            }
        }

        public UltraGridRow SelectedRow { get { return SelectedIndex < 0 ? null : new UltraGridRow(SelectedItem); } }

        public void ToggleDropdown() { DroppedDown = !DroppedDown; }

        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            if (filling > 0) return;
            if (RowSelected != null) RowSelected(this, new RowSelectedEventArgs(SelectedRow));
            OnValueChanged(e);
        }

        protected virtual void OnValueChanged(EventArgs e) { if (ValueChanged != null) ValueChanged(this, e); }

        // Mono keeps the text of the row a fill selected (undone above) as the combo's own and raises no
        // TextChanged when that code is typed: a typed text is reported, as the real combo does.
        private string reportedText = "";
        protected override void OnTextChanged(EventArgs e) { reportedText = Text; base.OnTextChanged(e); }
        protected override void OnKeyUp(KeyEventArgs e) { base.OnKeyUp(e); if (Text != reportedText) OnTextChanged(EventArgs.Empty); }

        // Mono's ComboBox previews a key on the form itself, then hands it to its inner text box, whose
        // preview comes here: passing it on would raise the form's KeyDown (KeyPreview) a second time.
        protected override bool ProcessKeyPreview(ref Message m) { return false; }

        // Esc with the list dropped down closes the list and goes no further, as the real combo
        // keeps it: the forms' ProcessCmdKey would take it for their own Esc (cancel and close).
        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            if (keyData == Keys.Escape && DroppedDown) { DroppedDown = false; return true; }
            return base.ProcessCmdKey(ref msg, keyData);
        }

        private void OnEditorButtonClick(EditorButtonBase button)
        {
            if (EditorButtonClick != null) EditorButtonClick(this, new EditorButtonEventArgs(button, null));
        }
    }
}
