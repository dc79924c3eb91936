// Stand-in for DevExpress XtraBars.Docking (DockManager, DockPanel, ControlContainer, AutoHideContainer) on plain Windows Forms.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraBars.Docking
{
    public enum DockingStyle { Float, Top, Bottom, Left, Right, Fill }

    // The numbers are what the callers save and read back: 0 visible, 1 auto-hide.
    public enum DockVisibility { Visible = 0, AutoHide = 1, Hidden = 2 }

    public class DockManager : Component, ISupportInitialize
    {
        public DockManager(IContainer container) { container?.Add(this); }
        public List<AutoHideContainer> AutoHideContainers { get; } = new List<AutoHideContainer>();
        public BarAndDockingController Controller { get; set; }
        public ContainerControl Form { get; set; }
        public List<string> TopZIndexControls { get; } = new List<string>();
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    // The strip at a form's side that holds auto-hidden panels; it takes the size of its panel.
    public class AutoHideContainer : Panel { }

    // Holds a dock panel's child controls.
    public class ControlContainer : Panel
    {
        public ControlContainer() { Dock = DockStyle.Fill; }
    }

    public class DockPanelOptions
    {
        public bool AllowDockFill { get; set; } = true;
        public bool AllowDockLeft { get; set; } = true;
        public bool AllowDockRight { get; set; } = true;
        public bool AllowDockTop { get; set; } = true;
        public bool AllowFloating { get; set; } = true;
        public bool FloatOnDblClick { get; set; } = true;
        public bool ShowCloseButton { get; set; } = true;
    }

    // A panel docked to a side of its form (or filling its AutoHideContainer), under a caption that shows Text.
    // Visible: open at Size. AutoHide: only the caption; a click on it opens or closes the panel. Hidden: not shown.
    // The button at the caption's right end switches between Visible and AutoHide.
    public class DockPanel : Panel
    {
        const int CaptionHeight = 20;
        DockingStyle dock = DockingStyle.Left;
        DockVisibility visibility = DockVisibility.Visible;
        Size size = new Size(200, 200);
        bool open;

        public DockPanel()
        {
            Padding = new Padding(0, CaptionHeight, 0, 0);
            ResizeRedraw = true;
        }

        public new DockingStyle Dock { get { return dock; } set { dock = value; Arrange(); } }
        public new Size Size { get { return size; } set { size = value; Arrange(); } }
        public DockVisibility Visibility { get { return visibility; } set { visibility = value; open = false; Arrange(); } }
        public Size FloatSize { get; set; }
        public bool FloatVertical { get; set; }
        public Guid ID { get; set; }
        public DockPanelOptions Options { get; } = new DockPanelOptions();
        public DockingStyle SavedDock { get; set; }
        public int SavedIndex { get; set; }

        public override string Text { get { return base.Text; } set { base.Text = value; Invalidate(); } }

        public void HideImmediately()
        {
            open = false;
            Arrange();
        }

        void Arrange()
        {
            bool inStrip = Parent is AutoHideContainer;
            Control host = inStrip ? Parent : this;
            bool across = dock == DockingStyle.Left || dock == DockingStyle.Right;
            int extent = visibility == DockVisibility.Visible || open ? (across ? size.Width : size.Height) : CaptionHeight;
            base.Dock = inStrip ? DockStyle.Fill
                : dock == DockingStyle.Top ? DockStyle.Top : dock == DockingStyle.Bottom ? DockStyle.Bottom
                : dock == DockingStyle.Left ? DockStyle.Left : dock == DockingStyle.Right ? DockStyle.Right
                : dock == DockingStyle.Fill ? DockStyle.Fill : DockStyle.None;
            if (across) host.Width = extent; else host.Height = extent;
            host.Visible = visibility != DockVisibility.Hidden;
            Invalidate();
        }

        protected override void OnParentChanged(EventArgs e)
        {
            base.OnParentChanged(e);
            Arrange();
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            e.Graphics.FillRectangle(SystemBrushes.ActiveCaption, 0, 0, Width, CaptionHeight);
            TextRenderer.DrawText(e.Graphics, Text, Font, new Rectangle(4, 0, Width - CaptionHeight - 8, CaptionHeight),
                SystemColors.ActiveCaptionText, TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            // The pin: a triangle that points to where the panel goes (down: auto-hide, up: stay open).
            int x = Width - CaptionHeight / 2 - 2, y = CaptionHeight / 2;
            var points = visibility == DockVisibility.Visible
                ? new[] { new Point(x - 5, y - 3), new Point(x + 5, y - 3), new Point(x, y + 3) }
                : new[] { new Point(x - 5, y + 3), new Point(x + 5, y + 3), new Point(x, y - 3) };
            e.Graphics.FillPolygon(SystemBrushes.ActiveCaptionText, points);
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            if (e.Y >= CaptionHeight) return;
            if (e.X >= Width - CaptionHeight - 4)
                Visibility = visibility == DockVisibility.Visible ? DockVisibility.AutoHide : DockVisibility.Visible;
            else if (visibility == DockVisibility.AutoHide)
            {
                open = !open;
                Arrange();
            }
        }
    }
}
