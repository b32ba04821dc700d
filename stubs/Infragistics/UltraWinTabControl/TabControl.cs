// Stand-in for the UI library's tab control and tab strip, which no registry here serves: a
// WinForms TabControl whose tabs (UltraTab: key, text, index, enabled, visible) map onto its tab
// pages; the shared-controls page's controls move onto whichever page is selected. Only the
// members the project's code uses; styles are plain properties.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinTabs
{
    public enum TabLayoutStyle { SingleRowAutoSize, SingleRowFixed, SingleRowSizeToFit, SingleRowTabsPerRow, MultiRowAutoSize, MultiRowFixed, MultiRowSizeToFit, MultiRowTabsPerRow }
}

namespace Infragistics.Win.UltraWinTabControl
{
    public enum ViewStyle { Default, Standard, Office2003, VisualStudio2005, Office2007 }

    public delegate void SelectedTabChangedEventHandler(object sender, SelectedTabChangedEventArgs e);

    public class SelectedTabChangedEventArgs : EventArgs
    {
        public SelectedTabChangedEventArgs(UltraTab previousSelectedTab, UltraTab tab) { PreviousSelectedTab = previousSelectedTab; Tab = tab; }
        public UltraTab PreviousSelectedTab { get; private set; }
        public UltraTab Tab { get; private set; }
    }

    public class UltraTabPageControl : TabPage { }

    // Kept by its tab control outside the tab pages; its controls are shown on the selected page.
    public class UltraTabSharedControlsPage : TabPage { }

    public class UltraTab
    {
        private string text;
        private bool enabled = true, visible = true;
        private UltraTabPageControl tabPage;

        public UltraTab() { }
        public UltraTab(string key) { Key = key; }

        internal UltraTabControlBase Owner { get; set; }
        public string Key { get; set; }
        public UltraTabPageControl TabPage { get { return tabPage; } set { tabPage = value; Apply(); } }
        public string Text { get { return text; } set { text = value; Apply(); } }
        public bool Enabled { get { return enabled; } set { enabled = value; Apply(); } }
        public bool Visible { get { return visible; } set { visible = value; Apply(); if (Owner != null) Owner.Arrange(); } }
        public int Index { get { return Owner == null ? -1 : Owner.Tabs.IndexOf(this); } }
        public bool Selected
        {
            get { return Owner != null && Owner.SelectedTab == this; }
            set { if (value && Owner != null) Owner.SelectedTab = this; }
        }

        private void Apply()
        {
            if (tabPage == null) return;
            if (text != null) tabPage.Text = text;
            tabPage.Enabled = enabled;
        }
    }

    public class UltraTabsCollection : IEnumerable
    {
        private readonly List<UltraTab> list = new List<UltraTab>();
        private readonly UltraTabControlBase owner;
        internal UltraTabsCollection(UltraTabControlBase owner) { this.owner = owner; }

        public int Count { get { return list.Count; } }
        public UltraTab this[int index] { get { return list[index]; } }
        public UltraTab this[string key]
        {
            get
            {
                foreach (var t in list) if (t.Key == key) return t;
                throw new KeyNotFoundException("No tab with key " + key);
            }
        }

        public int IndexOf(UltraTab tab) { return list.IndexOf(tab); }

        public void AddRange(UltraTab[] tabs)
        {
            foreach (var t in tabs)
            {
                t.Owner = owner;
                if (t.TabPage == null) t.TabPage = new UltraTabPageControl();
                list.Add(t);
            }
            owner.Arrange();
        }

        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public abstract class UltraTabControlBase : TabControl, ISupportInitialize
    {
        private readonly UltraTabsCollection tabs;
        private readonly List<Control> shared = new List<Control>();
        private UltraTabSharedControlsPage sharedPage;
        private UltraTab previous;

        protected UltraTabControlBase() { tabs = new UltraTabsCollection(this); }

        public event SelectedTabChangedEventHandler SelectedTabChanged;

        public UltraTabsCollection Tabs { get { return tabs; } }
        public UltraTabSharedControlsPage SharedControlsPage { get { return sharedPage; } set { sharedPage = value; ShowShared(); } }
        public Control.ControlCollection SharedControls { get { return sharedPage == null ? null : sharedPage.Controls; } }
        /// <summary>
        /// From here to AlphaBlendMode the style settings are only stored and change nothing on
        /// screen, because the WinForms TabControl draws and lays out the pages. The library
        /// instead draws and arranges its tabs by these settings.
        /// </summary>
        public ViewStyle ViewStyle { get; set; }
        public Size TabSize { get; set; }
        public int TabsPerRow { get; set; }
        public DefaultableBoolean ShowTabListButton { get; set; }
        public Infragistics.Win.UltraWinTabs.TabLayoutStyle TabLayoutStyle { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public Color BackColorInternal { get; set; }
        public AlphaBlendMode AlphaBlendMode { get; set; }

        public new UltraTab SelectedTab
        {
            get
            {
                foreach (UltraTab t in tabs) if (t.TabPage != null && t.TabPage == base.SelectedTab) return t;
                return null;
            }
            set { if (value != null && value.TabPage != null && value.Visible) base.SelectedTab = value.TabPage; }
        }

        private bool initializing, fontPending;
        public void BeginInit() { initializing = true; }
        public void EndInit()
        {
            initializing = false;
            if (fontPending) { fontPending = false; base.OnFontChanged(EventArgs.Empty); }
            Arrange(); previous = SelectedTab;
        }

        // Scaling (a form's AutoScaleBaseSize) resizes the pages before their children are scaled;
        // with the pages' layout held until then, anchored children are not moved twice.
        protected override void ScaleCore(float dx, float dy)
        {
            foreach (TabPage p in TabPages) p.SuspendLayout();
            try { base.ScaleCore(dx, dy); }
            finally { foreach (TabPage p in TabPages) p.ResumeLayout(); }
        }

        // A font set while the designer builds the control would lay the pages out at once at the
        // control's size of that moment, moving their anchored children; it is applied at EndInit.
        protected override void OnFontChanged(EventArgs e)
        {
            if (initializing) { fontPending = true; return; }
            base.OnFontChanged(e);
        }

        // Puts the visible tabs' pages in the tabs' order.
        internal void Arrange()
        {
            int i = 0;
            foreach (UltraTab t in tabs)
            {
                if (t.TabPage == null) continue;
                bool present = TabPages.Contains(t.TabPage);
                if (!t.Visible) { if (present) TabPages.Remove(t.TabPage); continue; }
                if (!present) TabPages.Insert(Math.Min(i, TabPages.Count), t.TabPage);
                else if (TabPages.IndexOf(t.TabPage) != i) { TabPages.Remove(t.TabPage); TabPages.Insert(Math.Min(i, TabPages.Count), t.TabPage); }
                i++;
            }
            ShowShared();
        }

        private void ShowShared()
        {
            if (sharedPage != null)
                foreach (Control c in sharedPage.Controls) if (!shared.Contains(c)) shared.Add(c);
            TabPage page = base.SelectedTab;
            if (page == null) return;
            foreach (Control c in shared.ToArray()) if (c.Parent != page) page.Controls.Add(c);
        }

        protected override void OnSelectedIndexChanged(EventArgs e)
        {
            base.OnSelectedIndexChanged(e);
            ShowShared();
            UltraTab now = SelectedTab;
            if (SelectedTabChanged != null && !initializing) SelectedTabChanged(this, new SelectedTabChangedEventArgs(previous, now));
            previous = now;
        }

        protected override Control.ControlCollection CreateControlsInstance() { return new Collection(this); }

        private class Collection : TabControl.ControlCollection
        {
            private readonly UltraTabControlBase owner;
            public Collection(UltraTabControlBase owner) : base(owner) { this.owner = owner; }

            public override void Add(Control value)
            {
                var page = value as UltraTabSharedControlsPage;
                if (page != null) owner.SharedControlsPage = page;
                else base.Add(value);
            }
        }
    }

    public class UltraTabControl : UltraTabControlBase { }

    public class UltraTabStripControl : UltraTabControlBase
    {
        public DefaultableInteger SpaceBeforeTabs { get; set; }
    }
}
