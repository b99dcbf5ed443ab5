// Stand-in for ComponentOne C1.Win.C1Command (not served): the command holder, commands, links,
// context menu, toolbar and dock that MainForm uses. The toolbar is a WinForms ToolStrip with one
// button per command link; a click raises the command's Click event.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace C1.Win.C1Command
{
    public class ClickEventArgs : EventArgs
    {
        public ClickEventArgs(C1Command command) { Command = command; }
        public C1Command Command { get; private set; }
    }

    public delegate void ClickEventHandler(object sender, ClickEventArgs e);

    /// <summary>A command: its state (text, image, enabled, visible) shows on every link to it.</summary>
    public class C1Command : Component
    {
        private string _text = "";
        private string _toolTipText = "";
        private int _imageIndex = -1;
        private bool _enabled = true;
        private bool _visible = true;

        public event ClickEventHandler Click;
        internal event EventHandler Changed;

        public string Name { get; set; }

        public string Text { get { return _text; } set { _text = value ?? ""; OnChanged(); } }
        public string ToolTipText { get { return _toolTipText; } set { _toolTipText = value ?? ""; OnChanged(); } }
        public int ImageIndex { get { return _imageIndex; } set { _imageIndex = value; OnChanged(); } }
        public bool Enabled { get { return _enabled; } set { if (_enabled != value) { _enabled = value; OnChanged(); } } }
        public bool Visible { get { return _visible; } set { if (_visible != value) { _visible = value; OnChanged(); } } }

        internal C1CommandHolder Holder { get; set; }

        /// <summary>Raises Click, as a click on one of the command's links does, if the command is enabled.</summary>
        public void Invoke()
        {
            if (!Enabled) return;
            ClickEventHandler handler = Click;
            if (handler != null) handler(this, new ClickEventArgs(this));
        }

        internal void OnChanged()
        {
            EventHandler handler = Changed;
            if (handler != null) handler(this, EventArgs.Empty);
        }
    }

    /// <summary>A command that opens a drop-down menu of its own links.</summary>
    public class C1ContextMenu : C1Command
    {
        public C1ContextMenu()
        {
            CommandLinks = new C1CommandLinks(link => OnChanged());
        }

        public C1CommandLinks CommandLinks { get; private set; }
    }

    /// <summary>Places a command on a toolbar or in a menu.</summary>
    public class C1CommandLink : Component
    {
        private C1Command _command;
        private string _text;
        private string _toolTipText;
        private bool _delimiter;

        internal event EventHandler Changed;

        public C1Command Command
        {
            get { return _command; }
            set
            {
                if (_command != null) _command.Changed -= CommandChanged;
                _command = value;
                if (_command != null) _command.Changed += CommandChanged;
                CommandChanged(this, EventArgs.Empty);
            }
        }

        /// <summary>The link's own caption; empty shows the command's text.</summary>
        public string Text { get { return string.IsNullOrEmpty(_text) && _command != null ? _command.Text : _text ?? ""; } set { _text = value; CommandChanged(this, EventArgs.Empty); } }
        public string ToolTipText { get { return string.IsNullOrEmpty(_toolTipText) ? Text : _toolTipText; } set { _toolTipText = value; CommandChanged(this, EventArgs.Empty); } }
        /// <summary>True puts a separator before the link.</summary>
        public bool Delimiter { get { return _delimiter; } set { _delimiter = value; CommandChanged(this, EventArgs.Empty); } }

        public bool Enabled { get { return _command != null && _command.Enabled; } }
        public bool Visible { get { return _command != null && _command.Visible; } }

        private void CommandChanged(object sender, EventArgs e)
        {
            EventHandler handler = Changed;
            if (handler != null) handler(this, EventArgs.Empty);
        }
    }

    public class C1CommandLinks : Collection<C1CommandLink>
    {
        private readonly Action<C1CommandLink> _added;
        internal C1CommandLinks(Action<C1CommandLink> added) { _added = added; }

        protected override void InsertItem(int index, C1CommandLink item)
        {
            base.InsertItem(index, item);
            _added(item);
        }
    }

    public class C1Commands : Collection<C1Command>
    {
        private readonly C1CommandHolder _holder;
        internal C1Commands(C1CommandHolder holder) { _holder = holder; }

        protected override void InsertItem(int index, C1Command item)
        {
            base.InsertItem(index, item);
            item.Holder = _holder;
        }
    }

    /// <summary>Owns the commands of a form and the image list their ImageIndex points into.</summary>
    public class C1CommandHolder : Component, ISupportInitialize
    {
        private ImageList _imageList;

        public C1CommandHolder() { Commands = new C1Commands(this); }

        internal event EventHandler Changed;

        public C1Commands Commands { get; private set; }
        public Form Owner { get; set; }
        /// <summary>
        /// AutoSaveLayout and StateUpdateOnIdle are only stored, and nothing in this stub reads
        /// them. No toolbar layout is saved or restored, and command state is not refreshed when
        /// the application goes idle, as the library's holder does when these are set. A button
        /// here changes only when a command's Text, ToolTipText, ImageIndex, Enabled or Visible
        /// setter raises Changed.
        /// </summary>
        public bool AutoSaveLayout { get; set; }
        public bool StateUpdateOnIdle { get; set; }
        /// <summary>Kept as given; the stand-in draws images as the image list holds them.</summary>
        public bool SmoothImages { get; set; }

        public ImageList ImageList
        {
            get { return _imageList; }
            set { _imageList = value; OnChanged(); }
        }

        internal Image GetImage(int index)
        {
            if (_imageList == null || index < 0 || index >= _imageList.Images.Count) return null;
            return _imageList.Images[index];
        }

        public void BeginInit() { }
        public void EndInit() { OnChanged(); }

        private void OnChanged()
        {
            EventHandler handler = Changed;
            if (handler != null) handler(this, EventArgs.Empty);
        }
    }

    /// <summary>A toolbar: one button per link; a link to a C1ContextMenu is a drop-down button.</summary>
    public class C1ToolBar : ToolStrip
    {
        private C1CommandHolder _holder;
        private readonly Dictionary<C1CommandLink, ToolStripItem[]> _items = new Dictionary<C1CommandLink, ToolStripItem[]>();

        public C1ToolBar()
        {
            CommandLinks = new C1CommandLinks(link =>
            {
                link.Changed += LinkChanged;
                RebuildItems();
            });
            GripStyle = ToolStripGripStyle.Hidden;
        }

        public C1CommandLinks CommandLinks { get; private set; }

        public C1CommandHolder CommandHolder
        {
            get { return _holder; }
            set
            {
                if (_holder != null) _holder.Changed -= HolderChanged;
                _holder = value;
                if (_holder != null) _holder.Changed += HolderChanged;
                RebuildItems();
            }
        }

        /// <summary>Smallest width and height of a button, in pixels.</summary>
        public int MinButtonSize { get; set; }

        public bool Movable
        {
            get { return GripStyle == ToolStripGripStyle.Visible; }
            set { GripStyle = value ? ToolStripGripStyle.Visible : ToolStripGripStyle.Hidden; }
        }

        private void HolderChanged(object sender, EventArgs e) { RebuildItems(); }

        /// <summary>A change of a command's state shows on its button; other changes rebuild the bar.</summary>
        private void LinkChanged(object sender, EventArgs e)
        {
            var link = (C1CommandLink)sender;
            ToolStripItem[] items;
            if (link.Command == null || link.Command is C1ContextMenu || !_items.TryGetValue(link, out items)
                || (items.Length == 2) != link.Delimiter || items[items.Length - 1].Name != link.Command.Name)
            {
                RebuildItems();
                return;
            }
            foreach (ToolStripItem item in items) item.Visible = link.Visible;
            ApplyState(items[items.Length - 1], link);
        }

        private void RebuildItems()
        {
            SuspendLayout();
            var old = new List<ToolStripItem>(Items.Cast<ToolStripItem>());
            Items.Clear();
            foreach (ToolStripItem item in old) item.Dispose();
            _items.Clear();
            if (_holder != null && _holder.ImageList != null) ImageScalingSize = _holder.ImageList.ImageSize;
            foreach (C1CommandLink link in CommandLinks)
            {
                if (link.Command == null) continue;
                ToolStripItem button = CreateItem(link);
                if (link.Delimiter)
                {
                    var separator = new ToolStripSeparator { Visible = link.Visible };
                    Items.Add(separator);
                    _items[link] = new[] { separator, button };
                }
                else
                {
                    _items[link] = new[] { button };
                }
                Items.Add(button);
            }
            ResumeLayout();
        }

        private ToolStripItem CreateItem(C1CommandLink link)
        {
            C1Command command = link.Command;
            ToolStripItem item;
            var menu = command as C1ContextMenu;
            if (menu != null)
            {
                var dropDown = new ToolStripDropDownButton();
                foreach (C1CommandLink entry in menu.CommandLinks)
                {
                    if (entry.Command == null) continue;
                    C1Command target = entry.Command;
                    var menuItem = new ToolStripMenuItem(entry.Text) { Enabled = target.Enabled, Visible = target.Visible };
                    menuItem.Click += (s, e) => target.Invoke();
                    dropDown.DropDownItems.Add(menuItem);
                }
                item = dropDown;
            }
            else
            {
                item = new ToolStripButton();
                item.Click += (s, e) => command.Invoke();
            }
            item.Name = command.Name;
            ApplyState(item, link);
            return item;
        }

        private void ApplyState(ToolStripItem item, C1CommandLink link)
        {
            C1Command command = link.Command;
            Image image = _holder == null ? null : _holder.GetImage(command.ImageIndex);
            item.Image = image;
            item.Text = link.Text;
            item.DisplayStyle = image != null ? ToolStripItemDisplayStyle.Image : ToolStripItemDisplayStyle.Text;
            item.ToolTipText = link.ToolTipText;
            item.Enabled = command.Enabled;
            item.Visible = command.Visible;
            item.AutoSize = true;
            Size preferred = item.GetPreferredSize(Size.Empty);
            item.AutoSize = false;
            item.Size = new Size(Math.Max(preferred.Width, MinButtonSize), Math.Max(preferred.Height, MinButtonSize));
        }
    }

    /// <summary>The area along a form's edge that holds toolbars; docked to the top.</summary>
    public class C1CommandDock : Panel, ISupportInitialize
    {
        public C1CommandDock() { Dock = DockStyle.Top; }

        public int Id { get; set; }

        public void BeginInit() { }
        public void EndInit() { }
    }
}
