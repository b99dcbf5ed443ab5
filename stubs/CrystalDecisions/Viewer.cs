// Stand-in for Crystal Reports (CrystalDecisions.Windows.Forms, not served): the report viewer that
// isfPrintView shows. It displays the stand-in ReportDocument's text listing page by page in a
// tab page, zooms by changing the font size and raises ViewZoom and HandleException.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using CrystalDecisions.CrystalReports.Engine;
using CrystalDecisions.Shared;

namespace CrystalDecisions.Windows.Forms
{
    public class ExceptionEventArgs : EventArgs
    {
        public ExceptionEventArgs(Exception exception) { Exception = exception; }
        public Exception Exception { get; private set; }
        public bool Handled { get; set; }
    }

    public delegate void ExceptionEventHandler(object source, ExceptionEventArgs e);

    public class ZoomEventArgs : EventArgs
    {
        public ZoomEventArgs(int currentZoomFactor, int newZoomFactor)
        {
            CurrentZoomFactor = currentZoomFactor;
            NewZoomFactor = newZoomFactor;
        }

        public int CurrentZoomFactor { get; private set; }
        public int NewZoomFactor { get; private set; }
    }

    public delegate void ZoomEventHandler(object source, ZoomEventArgs e);

    /// <summary>The page area of the viewer: a tab control whose page shows the report text.</summary>
    public class PageView : Control
    {
        internal readonly TabControl Tabs = new TabControl { Dock = DockStyle.Fill };
        internal readonly TextBox Text_ = new TextBox
        {
            Dock = DockStyle.Fill,
            Multiline = true,
            ReadOnly = true,
            WordWrap = false,
            ScrollBars = ScrollBars.Both,
            BackColor = SystemColors.Window
        };

        public PageView()
        {
            var page = new TabPage("Report");
            page.Controls.Add(Text_);
            Tabs.TabPages.Add(page);
            Controls.Add(Tabs);
        }
    }

    public class CrystalReportViewer : UserControl
    {
        private const float BaseFontSize = 9f;
        private readonly PageView _pageView = new PageView { Dock = DockStyle.Fill };
        private object _reportSource;
        private List<string[]> _pages = new List<string[]>();
        private int _page;
        private int _zoom = 100;

        public event ExceptionEventHandler HandleException;
        public event ZoomEventHandler ViewZoom;

        public CrystalReportViewer()
        {
            Controls.Add(_pageView);
            // Clicks on the page reach the viewer's own Click event.
            _pageView.Text_.Click += (s, e) => OnClick(e);
            ApplyZoom();
        }

        public object ReportSource
        {
            get { return _reportSource; }
            // Only a ReportDocument is rendered; any other source, including a report file path
            // that the Crystal Reports viewer accepts, gives an empty page.
            set { _reportSource = value; _page = 0; Render(); }
        }

        /// <summary>
        /// These properties are only stored: the stub has no toolbar, group tree or buttons to show
        /// or hide, and ParameterFieldInfo is not applied to the report, unlike the Crystal Reports
        /// viewer.
        /// </summary>
        public ParameterFields ParameterFieldInfo { get; set; }
        public int ActiveViewIndex { get; set; }
        public bool DisplayBackgroundEdge { get; set; }
        public bool DisplayGroupTree { get; set; }
        public bool DisplayToolbar { get; set; }
        public bool EnableDrillDown { get; set; }
        public bool ShowCloseButton { get; set; }
        public bool ShowExportButton { get; set; }
        public bool ShowGotoPageButton { get; set; }
        public bool ShowGroupTreeButton { get; set; }
        public bool ShowPageNavigateButtons { get; set; }
        public bool ShowPrintButton { get; set; }
        public bool ShowRefreshButton { get; set; }
        public bool ShowTextSearchButton { get; set; }
        public bool ShowZoomButton { get; set; }

        /// <summary>Renders the report source again, keeping the page shown.</summary>
        public override void Refresh()
        {
            Render();
            base.Refresh();
        }

        public void ShowFirstPage() { ShowPage(0); }
        public void ShowPreviousPage() { ShowPage(_page - 1); }
        public void ShowNextPage() { ShowPage(_page + 1); }
        public void ShowLastPage() { ShowPage(_pages.Count - 1); }

        /// <summary>1 fits the page width, 2 the whole page; other values are percents.</summary>
        public void Zoom(int zoomLevel)
        {
            int old = _zoom;
            _zoom = zoomLevel;
            ApplyZoom();
            ZoomEventHandler handler = ViewZoom;
            if (handler != null) handler(this, new ZoomEventArgs(old, zoomLevel));
        }

        private void ApplyZoom()
        {
            // Fit-width and whole-page zoom are replaced by fixed font scales of 100 and 75
            // percent, because the text box has no laid-out page to fit.
            float percent = _zoom == 1 ? 100f : _zoom == 2 ? 75f : Math.Max(10, _zoom);
            _pageView.Text_.Font = new Font(FontFamily.GenericMonospace, BaseFontSize * percent / 100f);
        }

        private void Render()
        {
            try
            {
                var report = _reportSource as ReportDocument;
                _pages = report == null ? new List<string[]>() : report.RenderPages();
                ShowPage(_page);
            }
            catch (Exception ex)
            {
                var args = new ExceptionEventArgs(ex);
                ExceptionEventHandler handler = HandleException;
                if (handler != null) handler(this, args);
                if (!args.Handled) throw;
            }
        }

        private void ShowPage(int page)
        {
            if (_pages.Count == 0)
            {
                _page = 0;
                _pageView.Text_.Text = "";
                return;
            }
            _page = Math.Max(0, Math.Min(page, _pages.Count - 1));
            _pageView.Text_.Text = string.Join(Environment.NewLine, _pages[_page]) + Environment.NewLine + Environment.NewLine
                + string.Format("{0} / {1}", _page + 1, _pages.Count);
        }
    }
}
