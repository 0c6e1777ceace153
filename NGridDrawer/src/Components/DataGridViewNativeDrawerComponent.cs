using System.ComponentModel;
using System.Drawing.Printing;
using System.Windows.Forms;
using NGridDrawer.Draw;

namespace NGridDrawer.Components
{
    /// <summary>
    /// Supplies a DataGridViewNativeDrawer as the controller for the grid view given by the base
    /// component.
    /// </summary>
    public class DataGridViewNativeDrawerComponent : DataGridViewAbstractDrawerComponent
    {
        public DataGridViewNativeDrawerComponent()
        {
        }

        public DataGridViewNativeDrawerComponent(IContainer container) : base(container)
        {
        }

        protected override DataGridViewAbstractDrawer InitializeController(DataGridView gridView)
        {
            return new DataGridViewNativeDrawer(gridView);
        }
    }
}
