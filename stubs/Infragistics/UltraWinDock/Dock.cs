// Stand-in for the UI library's dock manager and tabbed-MDI manager, which no registry here serves.
// The dock manager shows each dock area as a panel docked on its side of the host control, holding
// its panes' controls under their captions; the tabbed-MDI manager leaves the MDI children to the
// form. Only the members the project's code uses; the rest are plain properties.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinDock
{
    // DockedLeft is 2: the code builds its left task pane both as DockedLeft and as CType(2, DockedLocation).
    public enum DockedLocation { DockedTop = 0, DockedBottom = 1, DockedLeft = 2, DockedRight = 3, Floating = 4 }
    public enum ChildPaneStyle { HorizontalSplit, VerticalSplit, TabGroup, SlidingGroup }

    public class PaneSettings
    {
        public DefaultableBoolean AllowDragging { get; set; }
    }

    public abstract class DockablePaneBase
    {
        public Size Size { get; set; }
    }

    public class DockableControlPane : DockablePaneBase
    {
        public DockableControlPane(string key, string text, Control control) { Key = key; Text = text; Control = control; }
        public DockableControlPane(Guid id, Guid parentId, int parentIndex, Guid floatingParentId, int floatingParentIndex) { }
        public string Key { get; private set; }
        public string Text { get; set; }
        public Control Control { get; set; }
        public Rectangle OriginalControlBounds { get; set; }
    }

    public class DockablePanesCollection : IEnumerable
    {
        private readonly List<DockablePaneBase> list = new List<DockablePaneBase>();
        public int Count { get { return list.Count; } }
        public DockablePaneBase this[int index] { get { return list[index]; } }
        public DockablePaneBase Add(DockablePaneBase pane) { list.Add(pane); return pane; }
        public void AddRange(DockablePaneBase[] panes) { list.AddRange(panes); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class DockableGroupPane : DockablePaneBase
    {
        private readonly DockablePanesCollection panes = new DockablePanesCollection();
        private readonly PaneSettings defaultPaneSettings = new PaneSettings();
        public DockableGroupPane() { }
        public DockablePanesCollection Panes { get { return panes; } }
        public PaneSettings DefaultPaneSettings { get { return defaultPaneSettings; } }
        public ChildPaneStyle ChildPaneStyle { get; set; }

        internal void CollectControls(List<DockableControlPane> into)
        {
            foreach (DockablePaneBase p in panes)
            {
                if (p is DockableControlPane) into.Add((DockableControlPane)p);
                else if (p is DockableGroupPane) ((DockableGroupPane)p).CollectControls(into);
            }
        }
    }

    public class DockAreaPane : DockableGroupPane
    {
        public DockAreaPane() : this(DockedLocation.DockedLeft) { }
        public DockAreaPane(DockedLocation location) { DockedLocation = location; }
        public DockAreaPane(DockedLocation location, Guid id) : this(location) { }
        public DockedLocation DockedLocation { get; private set; }
        internal Panel Panel { get; set; }
    }

    public class DockAreasCollection : IEnumerable
    {
        private readonly List<DockAreaPane> list = new List<DockAreaPane>();
        private readonly UltraDockManager manager;
        internal DockAreasCollection(UltraDockManager manager) { this.manager = manager; }
        public int Count { get { return list.Count; } }
        public DockAreaPane this[int index] { get { return list[index]; } }
        public DockAreaPane Add(DockAreaPane area) { list.Add(area); manager.Show(); return area; }
        public void AddRange(DockAreaPane[] areas) { list.AddRange(areas); manager.Show(); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class UltraDockManager : Component, ISupportInitialize
    {
        private readonly DockAreasCollection dockAreas;
        private Control hostControl;
        private bool initializing;

        public UltraDockManager() { dockAreas = new DockAreasCollection(this); }
        public UltraDockManager(IContainer container) : this() { if (container != null) container.Add(this); }

        public DockAreasCollection DockAreas { get { return dockAreas; } }
        public Control HostControl { get { return hostControl; } set { hostControl = value; Show(); } }
        public bool ShowCloseButton { get; set; }
        public bool ShowPinButton { get; set; }
        public UIElementButtonStyle CaptionButtonStyle { get; set; }

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; Show(); }

        // Puts every dock area not yet shown on its side of the host control.
        internal void Show()
        {
            if (initializing || hostControl == null) return;
            foreach (DockAreaPane area in dockAreas)
            {
                if (area.Panel != null) continue;
                var panes = new List<DockableControlPane>();
                area.CollectControls(panes);
                // An area the form's designer laid out (its pane's control in a DockableWindow of a
                // WindowDockingArea of this manager) is shown where it stands, filled by the control.
                var window = panes.Count == 1 && panes[0].Control != null ? panes[0].Control.Parent as DockableWindow : null;
                if (window != null && window.Parent is WindowDockingArea && ((WindowDockingArea)window.Parent).Owner == this)
                {
                    window.Dock = DockStyle.Fill;
                    panes[0].Control.Dock = DockStyle.Fill;
                    area.Panel = (Panel)window.Parent;
                    continue;
                }
                var panel = new Panel { Width = area.Size.Width > 0 ? area.Size.Width : 200, Height = area.Size.Height > 0 ? area.Size.Height : 200 };
                panel.Dock = area.DockedLocation == DockedLocation.DockedRight ? DockStyle.Right : area.DockedLocation == DockedLocation.DockedTop ? DockStyle.Top
                           : area.DockedLocation == DockedLocation.DockedBottom ? DockStyle.Bottom : DockStyle.Left;
                for (int i = panes.Count - 1; i >= 0; i--)
                {
                    DockableControlPane p = panes[i];
                    if (p.Control == null) continue;
                    p.Control.Dock = panes.Count == 1 ? DockStyle.Fill : DockStyle.Top;
                    if (panes.Count > 1 && p.Size.Height > 0) p.Control.Height = p.Size.Height;
                    p.Control.Visible = true;
                    panel.Controls.Add(p.Control);
                    if (!string.IsNullOrEmpty(p.Text))
                        panel.Controls.Add(new Label { Text = p.Text, Dock = DockStyle.Top, Height = 20, TextAlign = ContentAlignment.MiddleLeft, BackColor = SystemColors.ActiveCaption, ForeColor = SystemColors.ActiveCaptionText });
                }
                area.Panel = panel;
                hostControl.Controls.Add(panel);
                // Docked after the toolbars' dock areas, so the menu and toolbars span the whole width.
                int below = -1;
                foreach (Control c in hostControl.Controls)
                    if (c is Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea && (below < 0 || hostControl.Controls.GetChildIndex(c) < below))
                        below = hostControl.Controls.GetChildIndex(c);
                if (below >= 0) hostControl.Controls.SetChildIndex(panel, below);
            }
        }
    }

    // The manager's side areas and windows: plain panels.
    public class UnpinnedTabArea : Panel { public UltraDockManager Owner { get; set; } }
    // Shows only while an unpinned pane slides out; this stand-in unpins none, so it stays hidden
    // (shown, it lay over the top of the docked task pane and took its clicks).
    public class AutoHideControl : Panel { public AutoHideControl() { Visible = false; } public UltraDockManager Owner { get; set; } }
    public class WindowDockingArea : Panel { public UltraDockManager Owner { get; set; } }
    public class DockableWindow : Panel { public UltraDockManager Owner { get; set; } }
}

namespace Infragistics.Win.UltraWinTabbedMdi
{
    public enum ViewStyle { Default, Standard, Office2003, VisualStudio2005 }

    public class MdiTabSettings
    {
        private Appearance tabAppearance;
        public Appearance TabAppearance { get { return tabAppearance ?? (tabAppearance = new Appearance()); } set { tabAppearance = value; } }
    }

    // The MDI children stay ordinary MDI windows of the form.
    public class UltraTabbedMdiManager : Component, ISupportInitialize
    {
        private readonly MdiTabSettings tabSettings = new MdiTabSettings();
        public UltraTabbedMdiManager() { }
        public UltraTabbedMdiManager(IContainer container) { if (container != null) container.Add(this); }
        public Form MdiParent { get; set; }
        public ViewStyle ViewStyle { get; set; }
        public MdiTabSettings TabSettings { get { return tabSettings; } }
        public void BeginInit() { }
        public void EndInit() { }
    }
}
