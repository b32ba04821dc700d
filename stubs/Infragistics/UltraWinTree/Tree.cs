// Stand-in for the UI library's tree, which no registry here serves: a WinForms TreeView whose
// nodes carry the keys the code looks up (GetNodeFromPoint, Key). Only the members the project's
// code uses; appearances are plain properties.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinTree
{
    /// <summary>
    /// Imitates the tree control on a WinForms TreeView: node keys live in the TreeNode name, node
    /// collections wrap the base collections, and selection raises the library-style event with
    /// empty arguments.
    /// </summary>
    public class Override
    {
        private Appearance nodeAppearance;
        public Appearance NodeAppearance { get { return nodeAppearance ?? (nodeAppearance = new Appearance()); } set { nodeAppearance = value; } }
    }

    public class SelectEventArgs : EventArgs
    {
        public SelectEventArgs() { }
    }

    public delegate void AfterNodeSelectEventHandler(object sender, SelectEventArgs e);

    public class TreeNodesCollection : IEnumerable
    {
        private readonly TreeNodeCollection nodes;
        internal TreeNodesCollection(TreeNodeCollection nodes) { this.nodes = nodes; }
        public int Count { get { return nodes.Count; } }
        public UltraTreeNode this[int index] { get { return (UltraTreeNode)nodes[index]; } }
        public UltraTreeNode this[string key] { get { return (UltraTreeNode)nodes[key]; } }
        public UltraTreeNode Add(UltraTreeNode node) { nodes.Add(node); return node; }
        public void AddRange(UltraTreeNode[] items) { nodes.AddRange(items); }
        public IEnumerator GetEnumerator() { return nodes.GetEnumerator(); }
    }

    public class UltraTreeNode : TreeNode
    {
        public UltraTreeNode() { }
        public string Key { get { return Name; } set { Name = value; } }
        public new TreeNodesCollection Nodes { get { return new TreeNodesCollection(base.Nodes); } }
        public Override Override { get; set; }
    }

    public class UltraTree : TreeView, ISupportInitialize
    {
        public new TreeNodesCollection Nodes { get { return new TreeNodesCollection(base.Nodes); } }
        private Appearance appearance;
        public Appearance Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        /// <summary>
        /// Only stored; it hides the TreeView border and changes no drawing, unlike the library
        /// control, which draws the chosen style.
        /// </summary>
        public new UIElementBorderStyle BorderStyle { get; set; }
        public Color ImageTransparentColor { get; set; }
        public Color NodeConnectorColor { get; set; }

        public new event AfterNodeSelectEventHandler AfterSelect;

        public UltraTreeNode GetNodeFromPoint(Point point) { return GetNodeAt(point) as UltraTreeNode; }

        protected override void OnAfterSelect(TreeViewEventArgs e)
        {
            base.OnAfterSelect(e);
            if (AfterSelect != null) AfterSelect(this, new SelectEventArgs());
        }

        public void BeginInit() { BeginUpdate(); }
        public void EndInit() { EndUpdate(); }
    }
}
