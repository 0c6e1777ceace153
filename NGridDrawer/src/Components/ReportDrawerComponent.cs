using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;
using NGridDrawer.Partitions;
using NGridDrawer.Report;
using NGridDrawer.Report.Layout;

namespace NGridDrawer.Components
{
    [ToolboxBitmap(typeof (PrintDocument), "PrintDocument.bmp")]
    public class ReportDrawerComponent : DrawerComponent, IReportDrawer
    {
        /// <summary>
        /// Printing is hooked to this document only while ManagePrinting is true; changing it
        /// unhooks the old one first.
        /// </summary>
        private PrintDocument _document;
        private IBlock _footer;
        private Padding _gridPadding;
        private IBlock _header;
        private bool _managePrinting;

        private PrintPageEventHandler _printPageEventHandler;
        private IBlockTitle _title;
        private ReportDrawer reportDrawer;

        #region constructor

        public ReportDrawerComponent()
        {
            initializeInternal();
        }

        public ReportDrawerComponent(IContainer container) : base(container)
        {
            initializeInternal();
        }

        #endregion // constructor

        #region properties

        public PrintDocument Document
        {
            get { return _document; }
            set
            {
                if (_document == value)
                    return;
                _document = value;
                OnPropertyChanged("Document");
            }
        }

        /// <summary>
        /// Enabling requires Document to be set, otherwise the setter throws; the PrintPage
        /// subscription itself is done in onPropertyChanged.
        /// </summary>
        public bool ManagePrinting
        {
            get { return _managePrinting; }
            set
            {
                if (_managePrinting == value)
                    return;
                if (value && Document == null)
                    throw new InvalidOperationException("Document property must be set to enable this feature");
                _managePrinting = value;
                OnPropertyChanged("ManagePrinting");
            }
        }

        [Browsable(false)]
        IPartitionDrawer IReportDrawer.Drawer
        {
            get { return Component.Drawer; }
        }

        public Padding GridPadding
        {
            get { return _gridPadding; }
            set
            {
                if (_gridPadding == value)
                    return;
                _gridPadding = value;
                OnPropertyChanged("GridPadding");
            }
        }

        /// <summary>
        /// Draws the next page into clipBounds and returns true while pages remain; a failure from
        /// the report drawer is rethrown wrapped, with the original as InnerException.
        /// </summary>
        public bool Draw(Graphics graphic, RectangleF clipBounds)
        {
            try
            {
                return reportDrawer.Draw(graphic, clipBounds);
            }
            catch (InvalidOperationException e)
            {
                throw new InvalidOperationException("Report could no be printed", e);
            }
        }

        [Browsable(false)]
        public IBlock Footer
        {
            get { return _footer; }
            set
            {
                if (_footer == value)
                    return;
                _footer = value;
                OnPropertyChanged("Footer");
            }
        }

        [Browsable(false)]
        public IBlock Header
        {
            get { return _header; }
            set
            {
                if (_header == value)
                    return;
                _header = value;
                OnPropertyChanged("Header");
            }
        }

        [Browsable(false)]
        public IBlockTitle Title
        {
            get { return _title; }
            set
            {
                if (_title == value)
                    return;
                _title = value;
                OnPropertyChanged("Title");
            }
        }

        #endregion // properties

        #region private

        /// <summary>
        /// Both constructors share this; the handler is stored once so the same delegate instance
        /// can be added to and removed from PrintPage.
        /// </summary>
        private void initializeInternal()
        {
            _printPageEventHandler = document_PrintPage;
            PropertyChanged += onPropertyChanged;
        }

        #endregion // private

        #region event handler

        /// <summary>
        /// Prints into the margin bounds of the page; on failure the user sees the inner message
        /// and the print job is cancelled.
        /// </summary>
        private void document_PrintPage(object sender, PrintPageEventArgs e)
        {
            try
            {
                e.HasMorePages = Draw(e.Graphics, e.MarginBounds);
            }
            catch (InvalidOperationException x)
            {
                MessageBox.Show(x.InnerException.Message, x.Message, MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1);
                e.Cancel = true;
            }
        }

        /// <summary>
        /// Keeps the inner ReportDrawer in step with this component: rebuilt or retargeted when
        /// Component or its Drawer changes, then fed every IReportDrawer property.
        /// </summary>
        private void onPropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            if (Equals(sender, this) && e.PropertyName.Equals("Component") ||
                sender.Equals(Component) && e.PropertyName.Equals("Drawer"))
            {
                if (Component == null)
                    reportDrawer = null;
                else if (reportDrawer == null)
                    reportDrawer = new ReportDrawer(Component.Drawer);
                else reportDrawer.Drawer = Component.Drawer;
                if (reportDrawer != null)
                    PropHelper.MovePropertiesTo<IReportDrawer>(this, reportDrawer);
            }
            string propertyName = e.PropertyName;
            // Resetting ManagePrinting to false first unhooks the handler from the previous
            // document (the setter raises ManagePrinting again); then a non-null document turns
            // printing back on.
            if (propertyName.Equals("Document"))
            {
                if (ManagePrinting)
                    ManagePrinting = false;
                if (Document != null)
                    ManagePrinting = true;
            }
            else if (Document != null && propertyName.Equals("ManagePrinting"))
            {
                if (ManagePrinting)
                    Document.PrintPage += _printPageEventHandler;
                else Document.PrintPage -= _printPageEventHandler;
            }
            else if (reportDrawer != null && PropHelper.ContainsProp<IReportDrawer>(this, propertyName))
            {
                PropHelper.CopyProperty<IReportDrawer>(this, reportDrawer, propertyName);
            }
        }

        #endregion
    }
}
