/*
 * Holds a grid view and five print options, and keeps a subclass-built controller in step with
 * them. Setting GridView builds a new controller, or clears it for null, then copies every stored
 * option onto it. Each option setter stores its value and pushes all five options again, so
 * options set before any grid exists reach the controller once one is built. A GridView change
 * raises notifications for both GridView and Drawer, so listeners watching Drawer can rebuild.
 */
using System.ComponentModel;
using System.Windows.Forms;
using NGridDrawer.Draw;
using NGridDrawer.Partitions;

namespace NGridDrawer.Components
{
    /// <summary>
    /// Prints the grid view set in GridView through the controller a subclass supplies; the print
    /// options are kept here and handed to each new controller.
    /// </summary>
    public abstract class DataGridViewAbstractDrawerComponent : DrawerComponent
    {
        private DataGridViewAbstractDrawer _controller;
        private DataGridView _gridView;
        private bool _centerHorizontally, _centerVertically, _fitColumns, _selectedRows, _selectedColumns;

        protected DataGridViewAbstractDrawerComponent()
        {
        }

        protected DataGridViewAbstractDrawerComponent(IContainer container) : base(container)
        {
        }

        public DataGridView GridView
        {
            get { return _gridView; }
            set
            {
                if (_gridView == value)
                    return;
                _gridView = value;
                // A null grid leaves no controller, and Drawer then returns null.
                _controller = value == null ? null : InitializeController(value);
                // Runs after the controller is built so the fresh controller receives the stored
                // options.
                applyOptions();
                OnPropertyChanged("GridView");
                OnPropertyChanged("Drawer");
            }
        }

        [Browsable(false)]
        public override IPartitionDrawer Drawer
        {
            get { return _controller; }
        }

        public bool MustCenterHorizontally
        {
            get { return _centerHorizontally; }
            set { _centerHorizontally = value; applyOptions(); }
        }

        public bool MustCenterVertically
        {
            get { return _centerVertically; }
            set { _centerVertically = value; applyOptions(); }
        }

        public bool MustFitColumnsToBounds
        {
            get { return _fitColumns; }
            set { _fitColumns = value; applyOptions(); }
        }

        public bool MustPrintSelectedRows
        {
            get { return _selectedRows; }
            set { _selectedRows = value; applyOptions(); }
        }

        public bool MustPrintSelectedColumns
        {
            get { return _selectedColumns; }
            set { _selectedColumns = value; applyOptions(); }
        }

        /// <summary>
        /// Called only on a change of GridView to a non-null grid; the result is what Drawer
        /// returns.
        /// </summary>
        protected abstract DataGridViewAbstractDrawer InitializeController(DataGridView gridView);

        private void applyOptions()
        {
            // Without a controller the options wait in the fields until GridView builds one.
            if (_controller == null)
                return;
            _controller.MustCenterHorizontally = _centerHorizontally;
            _controller.MustCenterVertically = _centerVertically;
            _controller.MustFitColumnsToBounds = _fitColumns;
            _controller.MustPrintSelectedRows = _selectedRows;
            _controller.MustPrintSelectedColumns = _selectedColumns;
        }
    }
}
