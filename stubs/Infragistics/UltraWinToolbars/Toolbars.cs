// Stand-in for the UI library's toolbars manager, which no registry here serves: the manager
// builds a real MenuStrip (main menu bar) or ToolStrip per toolbar from its tools into the form's
// top dock area, raises ToolClick with the clicked tool, and keeps captions/visibility/enabled
// state in step with the tools' SharedProps. Only the members the project's code uses; the rest
// are plain properties.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinToolbars
{
    public enum DockedPosition { Left, Right, Top, Bottom, Floating }
    public enum DropDownArrowStyle { Default, GlobalSetting, None, Segmented, DoubleSeparate, SplitButton, Standard, VisualStudio }
    public enum RuntimeCustomizationOptions { Default, None, All }
    public enum ToolDisplayStyle { Default, DefaultForToolType, ImageOnlyOnToolbars, ImageAndText, ImageAndTextOnRight, ImageAndTextOnRightAll, ImageAndTextVertical, TextOnlyAlways, TextOnlyInMenus }
    public enum ToolbarStyle { Default, Office2000, OfficeXP, Office2003, VisualStudio2005, Office2007 }

    public delegate void ToolClickEventHandler(object sender, ToolClickEventArgs e);

    public class ToolEventArgs : EventArgs
    {
        public ToolEventArgs(ToolBase tool) { Tool = tool; }
        public ToolBase Tool { get; private set; }
    }

    public class ToolClickEventArgs : ToolEventArgs
    {
        public ToolClickEventArgs(ToolBase tool) : base(tool) { }
    }

    public class AppearancesSmall { public Appearance Appearance { get; set; } }
    public class AppearancesLarge { public Appearance Appearance { get; set; } }

    // A tool's props; the shared ones are the same object for every instance of a tool key, and
    // changes reach the menu/tool items already built.
    public class ToolPropsBase
    {
        private readonly AppearancesSmall small = new AppearancesSmall { Appearance = new Appearance() };
        private readonly AppearancesLarge large = new AppearancesLarge { Appearance = new Appearance() };
        private string caption;
        private bool visible = true, enabled = true;
        internal readonly List<ToolStripItem> Items = new List<ToolStripItem>();

        public AppearancesSmall AppearancesSmall { get { return small; } }
        public AppearancesLarge AppearancesLarge { get { return large; } }
        public string CustomizerCaption { get; set; }
        public ToolDisplayStyle DisplayStyle { get; set; }
        public string Caption { get { return caption; } set { caption = value; Update(); } }
        public bool Visible { get { return visible; } set { visible = value; Update(); } }
        public bool Enabled { get { return enabled; } set { enabled = value; Update(); } }

        private void Update()
        {
            Items.RemoveAll(i => i.Owner == null && i.OwnerItem == null);
            foreach (ToolStripItem i in Items) { i.Text = caption; i.Visible = visible; i.Enabled = enabled; }
        }
    }

    public class SharedProps : ToolPropsBase { }

    public class InstanceProps : ToolPropsBase
    {
        public bool IsFirstInGroup { get; set; }
    }

    public abstract class ToolBase
    {
        private readonly SharedProps sharedProps = new SharedProps();
        private readonly InstanceProps instanceProps = new InstanceProps();

        protected ToolBase(string key) { Key = key; sharedProps.Caption = key; }

        internal UltraToolbarsManager Manager { get; set; }
        public string Key { get; private set; }
        public InstanceProps InstanceProps { get { return instanceProps; } }
        public bool IsActiveTool { get; set; }

        // The tool of the same key in the manager's root collection, whose props every instance shares.
        internal ToolBase Root
        {
            get
            {
                ToolBase root = Manager == null ? null : Manager.Tools.Find(Key);
                return root ?? this;
            }
        }

        public SharedProps SharedProps { get { return Root.sharedProps; } }
        public SharedProps SharedPropsInternal { get { return SharedProps; } }
        internal abstract ToolBase CreateInstance();
    }

    public class ButtonTool : ToolBase
    {
        public ButtonTool(string key) : base(key) { }
        internal override ToolBase CreateInstance() { return new ButtonTool(Key); }
    }

    public class PopupMenuTool : ToolBase
    {
        private readonly ToolsCollection tools;
        public PopupMenuTool(string key) : base(key) { tools = new ToolsCollection(this); }
        public ToolsCollection Tools { get { return tools; } }
        public DropDownArrowStyle DropDownArrowStyle { get; set; }
        internal override ToolBase CreateInstance() { return new PopupMenuTool(Key); }

        // Shows the tool's menu at the mouse position.
        public void ShowPopup()
        {
            var menu = new ContextMenuStrip();
            if (Manager != null) Manager.FillItems(menu.Items, ((PopupMenuTool)Root).Tools, true);
            menu.Show(Cursor.Position);
        }
    }

    public class ToolsCollectionBase : IEnumerable
    {
        protected readonly List<ToolBase> list = new List<ToolBase>();

        public int Count { get { return list.Count; } }
        public ToolBase this[int index] { get { return list[index]; } }
        public ToolBase this[string key]
        {
            get
            {
                ToolBase t = Find(key);
                if (t == null) throw new KeyNotFoundException("No tool with key " + key);
                return t;
            }
        }

        internal ToolBase Find(string key)
        {
            foreach (var t in list) if (t.Key == key) return t;
            return null;
        }

        internal virtual UltraToolbarsManager Manager { get { return null; } }

        public void AddRange(ToolBase[] tools) { foreach (var t in tools) AddInternal(t); Changed(); }

        // Adds an instance of the manager's root tool with this key.
        public ToolBase AddTool(string key)
        {
            ToolBase root = Manager == null ? null : Manager.Tools.Find(key);
            if (root == null) throw new ArgumentException("No root tool with key " + key);
            ToolBase t = root.CreateInstance();
            AddInternal(t);
            Changed();
            return t;
        }

        internal void AddInternal(ToolBase tool)
        {
            if (Manager != null) tool.Manager = Manager;
            list.Add(tool);
        }

        internal void Adopt(UltraToolbarsManager manager)
        {
            foreach (var t in list)
            {
                t.Manager = manager;
                var p = t as PopupMenuTool;
                if (p != null) p.Tools.Adopt(manager);
            }
        }

        protected virtual void Changed() { }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class ToolsCollection : ToolsCollectionBase
    {
        private readonly object owner;
        internal ToolsCollection(object owner) { this.owner = owner; }

        internal override UltraToolbarsManager Manager
        {
            get
            {
                var tb = owner as UltraToolbar;
                if (tb != null) return tb.Manager;
                var p = owner as ToolBase;
                return p == null ? null : p.Manager;
            }
        }

        protected override void Changed()
        {
            var tb = owner as UltraToolbar;
            if (tb != null && tb.Manager != null) tb.Manager.Rebuild(tb);
        }
    }

    public class RootToolsCollection : ToolsCollectionBase
    {
        private readonly UltraToolbarsManager manager;
        internal RootToolsCollection(UltraToolbarsManager manager) { this.manager = manager; }
        internal override UltraToolbarsManager Manager { get { return manager; } }

        public ToolBase Add(ToolBase tool) { AddInternal(tool); var p = tool as PopupMenuTool; if (p != null) p.Tools.Adopt(manager); return tool; }
    }

    public class ToolbarSettingsBase
    {
        public ToolDisplayStyle ToolDisplayStyle { get; set; }
    }

    public class UltraToolbar
    {
        private readonly ToolsCollection tools;
        private readonly ToolbarSettingsBase settings = new ToolbarSettingsBase();

        public UltraToolbar(string key) { Key = key; tools = new ToolsCollection(this); }

        internal UltraToolbarsManager Manager { get; set; }
        internal ToolStrip Strip { get; set; }
        public string Key { get; private set; }
        public ToolsCollection Tools { get { return tools; } }
        public ToolbarSettingsBase Settings { get { return settings; } }
        public bool IsMainMenuBar { get; set; }
        public int DockedColumn { get; set; }
        public int DockedRow { get; set; }
        public string Text { get; set; }
        public Point FloatingLocation { get; set; }
        public Size FloatingSize { get; set; }
        public bool ShowInToolbarList { get; set; }
    }

    public class ToolbarsCollection : IEnumerable
    {
        private readonly List<UltraToolbar> list = new List<UltraToolbar>();
        private readonly UltraToolbarsManager manager;
        internal ToolbarsCollection(UltraToolbarsManager manager) { this.manager = manager; }

        public int Count { get { return list.Count; } }
        public UltraToolbar this[int index] { get { return list[index]; } }
        public UltraToolbar this[string key]
        {
            get
            {
                foreach (var t in list) if (t.Key == key) return t;
                throw new KeyNotFoundException("No toolbar with key " + key);
            }
        }

        public void AddRange(UltraToolbar[] toolbars)
        {
            foreach (var t in toolbars) { t.Manager = manager; t.Tools.Adopt(manager); list.Add(t); }
            manager.Rebuild(null);
        }

        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class UltraToolbarsManager : Component, ISupportInitialize
    {
        private readonly ToolbarsCollection toolbars;
        private readonly RootToolsCollection tools;
        private bool initializing;
        private bool built;

        public UltraToolbarsManager() { toolbars = new ToolbarsCollection(this); tools = new RootToolsCollection(this); }
        public UltraToolbarsManager(IContainer container) : this() { if (container != null) container.Add(this); }

        public event ToolClickEventHandler ToolClick;

        public ToolbarsCollection Toolbars { get { return toolbars; } }
        public RootToolsCollection Tools { get { return tools; } }
        private ContainerControl dockWithinContainer;
        public ContainerControl DockWithinContainer { get { return dockWithinContainer; } set { dockWithinContainer = value; Rebuild(null); } }
        public ImageList ImageListSmall { get; set; }
        /// <summary>
        /// ImageListLarge is never read in this stub, unlike in the library, which can show large
        /// images from it.
        /// </summary>
        public ImageList ImageListLarge { get; set; }
        /// <summary>
        /// From here to UseFlatMode the settings are only stored and change nothing about the
        /// strips and menus built below. The library applies them to how its toolbars and menus
        /// look, lock, expand and can be customized at run time.
        /// </summary>
        public bool LockToolbars { get; set; }
        public int ShowFullMenusDelay { get; set; }
        public ToolbarStyle Style { get; set; }
        public int DesignerFlags { get; set; }
        public DefaultableBoolean AlwaysShowMenusExpanded { get; set; }
        private Appearance appearance;
        public Appearance Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        public RuntimeCustomizationOptions RuntimeCustomizationOptions { get; set; }
        public bool ShowQuickCustomizeButton { get; set; }
        public DefaultableBoolean UseFlatMode { get; set; }
        internal UltraToolbarsDockArea TopDockArea { get; set; }

        public void BeginInit() { initializing = true; }

        public void EndInit()
        {
            initializing = false;
            Rebuild(null);
        }

        // Builds (or rebuilds one toolbar's, or all) strips once the designer code is done.
        internal void Rebuild(UltraToolbar only)
        {
            if (initializing || (DockWithinContainer == null && TopDockArea == null)) return;
            if (!built) { built = true; only = null; }
            Control host = (Control)TopDockArea ?? DockWithinContainer;
            var ordered = new List<UltraToolbar>();
            foreach (UltraToolbar t in toolbars) ordered.Add(t);
            ordered.Sort((a, b) => a.DockedRow != b.DockedRow ? a.DockedRow.CompareTo(b.DockedRow) : a.DockedColumn.CompareTo(b.DockedColumn));
            host.SuspendLayout();
            // Docked Top in reverse so the first row ends up on top.
            for (int i = ordered.Count - 1; i >= 0; i--)
            {
                UltraToolbar t = ordered[i];
                if (only != null && t != only) continue;
                if (t.Strip == null)
                {
                    t.Strip = t.IsMainMenuBar ? new MenuStrip() : new ToolStrip();
                    // Every toolbar becomes a strip docked at the top. FloatingLocation and
                    // FloatingSize are only stored, so a toolbar here is never floated as the
                    // library can do.
                    t.Strip.Dock = DockStyle.Top;
                    t.Strip.ImageList = ImageListSmall;
                    t.Strip.Text = t.Text;
                    host.Controls.Add(t.Strip);
                    if (t.IsMainMenuBar && host is Form) ((Form)host).MainMenuStrip = (MenuStrip)t.Strip;
                }
                t.Strip.Items.Clear();
                FillItems(t.Strip.Items, t.Tools, t.IsMainMenuBar);
            }
            host.ResumeLayout();
            if (TopDockArea != null)
            {
                int h = 0;
                foreach (UltraToolbar t in toolbars) if (t.Strip != null) h += t.Strip.PreferredSize.Height;
                TopDockArea.Height = h;
            }
        }

        internal void FillItems(ToolStripItemCollection items, ToolsCollectionBase source, bool menu)
        {
            foreach (ToolBase tool in source)
            {
                if (tool.Manager == null) tool.Manager = this;
                if (tool.InstanceProps.IsFirstInGroup && items.Count > 0) items.Add(new ToolStripSeparator());
                ToolBase root = tool.Root;
                SharedProps p = tool.SharedProps;
                ToolStripItem item;
                var popup = root as PopupMenuTool;
                if (popup != null)
                {
                    ToolStripDropDownItem dd = menu ? (ToolStripDropDownItem)new ToolStripMenuItem() : new ToolStripDropDownButton();
                    dd.DropDownItems.Add(new ToolStripSeparator());
                    dd.DropDownOpening += delegate { dd.DropDownItems.Clear(); FillItems(dd.DropDownItems, popup.Tools, true); };
                    item = dd;
                }
                else
                {
                    item = menu ? (ToolStripItem)new ToolStripMenuItem() : new ToolStripButton();
                    item.Click += delegate { OnToolClick(new ToolClickEventArgs(tool)); };
                }
                item.Text = p.Caption;
                item.Visible = p.Visible;
                item.Enabled = p.Enabled;
                // Only the small appearance's image is used. AppearancesLarge is never read, so
                // the large images that the library can show do not appear.
                SetImage(item, p.AppearancesSmall.Appearance.Image);
                p.Items.Add(item);
                items.Add(item);
            }
        }

        private void SetImage(ToolStripItem item, object image)
        {
            if (image is Image) item.Image = (Image)image;
            else if (image is int && ImageListSmall != null && (int)image >= 0 && (int)image < ImageListSmall.Images.Count)
                item.Image = ImageListSmall.Images[(int)image];
            // The ToolDisplayStyle of toolbars and the DisplayStyle of tool props are ignored. A
            // non-menu item with an image shows image and text, and a menu item keeps the
            // ToolStrip default. In the library these settings choose between image, text or both.
            if (item.Image != null && !(item is ToolStripMenuItem)) item.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText;
        }

        protected virtual void OnToolClick(ToolClickEventArgs e)
        {
            if (ToolClick != null) ToolClick(this, e);
            if (dockWithinContainer != null) DialogKeys.Back(dockWithinContainer);
        }
    }

    // The form's dock area for the toolbars: docks itself on its side and hosts the top toolbars.
    public class UltraToolbarsDockArea : Panel
    {
        private DockedPosition position;
        private UltraToolbarsManager manager;

        public DockedPosition DockedPosition
        {
            get { return position; }
            set
            {
                position = value;
                Dock = value == DockedPosition.Top ? DockStyle.Top : value == DockedPosition.Bottom ? DockStyle.Bottom
                     : value == DockedPosition.Left ? DockStyle.Left : value == DockedPosition.Right ? DockStyle.Right : DockStyle.None;
                Register();
            }
        }

        public UltraToolbarsManager ToolbarsManager { get { return manager; } set { manager = value; Register(); } }

        private void Register()
        {
            // Only a dock area set to Top hosts toolbars. Left, right and bottom dock areas stay
            // empty panels, whereas the library places toolbars docked on those sides in them.
            if (manager != null && position == DockedPosition.Top) manager.TopDockArea = this;
        }
    }
}
