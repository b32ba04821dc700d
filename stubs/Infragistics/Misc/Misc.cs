// Stand-in for the UI library's miscellaneous controls, which no registry here serves: label,
// button and group box on their WinForms counterparts (text, click, image list image), a
// grid-bag layout manager that keeps its constraints (the designer already places the controls),
// and a popup container. Only the members the project's code uses; styles are plain properties.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.Layout;

namespace Infragistics.Win.Misc
{
    public class UltraLabel : Label, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        private Appearance appearance;

        public Appearance Appearance { get { return appearance ?? (appearance = new Appearance()); } set { appearance = value; } }
        public Color BackColorInternal { get; set; }
        public UIElementBorderStyle BorderStyleOuter { get; set; }
        public Size ImageSize { get; set; }
    }

    public class UltraButton : Button, ISupportInitialize
    {
        // Image before text, as the library lays it out; Mono draws no text in a low button whose image overlays it.
        public UltraButton() { TextImageRelation = TextImageRelation.ImageBeforeText; }
        public void BeginInit() { }
        public void EndInit() { }

        private Appearance appearance;
        public Appearance Appearance
        {
            get { return appearance; }
            set
            {
                appearance = value;
                // An appearance image is either an image or an index into the button's image list.
                if (value != null && value.Image is Image) Image = (Image)value.Image;
                else if (value != null && value.Image is int && ImageList != null) ImageIndex = (int)value.Image;
            }
        }
        public UIElementButtonStyle ButtonStyle { get; set; }
        public Size ImageSize { get; set; }
        public bool ShowFocusRect { get; set; }
        public bool ShowOutline { get; set; }
        public Color BackColorInternal { get; set; }
        public DefaultableBoolean UseOsThemes { get; set; }
        public DefaultableBoolean UseFlatMode { get; set; }
        public bool AcceptsFocus { get; set; }
        public Color ImageTransparentColor { get; set; }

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

    public class UltraGroupBox : GroupBox, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        public bool SupportThemes { get; set; }
    }

    public class UltraGridBagLayoutManager : Component, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        public UltraGridBagLayoutManager() { }
        public UltraGridBagLayoutManager(IContainer container) { if (container != null) container.Add(this); }
        public Control ContainerControl { get; set; }
        public bool ExpandToFitHeight { get; set; }
        public bool ExpandToFitWidth { get; set; }
        public void SetGridBagConstraint(Control control, GridBagConstraint constraint) { }
        public void SetMinimumSize(Control control, Size size) { control.MinimumSize = size; }
        public void SetPreferredSize(Control control, Size size) { }
        public void SetIncludeInLayout(Control control, bool include) { }
    }

    public class UltraPopupControlContainer : Component, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }

        public UltraPopupControlContainer() { }
        public UltraPopupControlContainer(IContainer container) { if (container != null) container.Add(this); }
    }
}
