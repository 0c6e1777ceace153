using System.ComponentModel;
using NGridDrawer.Draw;
using NGridDrawer.Partitions;

namespace NGridDrawer.Components
{
    /// <summary>
    /// Prints the grid of Component (a grid view drawer component) with the cells' tooltips as
    /// comments under their rows, through a DataGridViewAnnotatedDrawer rebuilt whenever that grid
    /// drawer changes.
    /// </summary>
    public class DataGridViewAnnotatedDrawerComponent : DrawerComponent
    {
        private DataGridViewAnnotatedDrawer _drawer;

        public DataGridViewAnnotatedDrawerComponent()
        {
            PropertyChanged += onPropertyChanged;
        }

        public DataGridViewAnnotatedDrawerComponent(IContainer container) : base(container)
        {
            PropertyChanged += onPropertyChanged;
        }

        [Browsable(false)]
        public override IPartitionDrawer Drawer
        {
            get { return _drawer; }
        }

        private void onPropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            if (Equals(sender, this) && e.PropertyName == "Component" ||
                Equals(sender, Component) && e.PropertyName == "Drawer")
            {
                var grid = Component == null ? null : Component.Drawer as DataGridViewAbstractDrawer;
                _drawer = grid == null ? null : new DataGridViewAnnotatedDrawer(grid);
                OnPropertyChanged("Drawer");
            }
        }
    }
}
