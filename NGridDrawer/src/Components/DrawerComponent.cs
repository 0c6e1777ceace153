using System.ComponentModel;
using NGridDrawer.Partitions;

namespace NGridDrawer.Components
{
    /// <summary>
    /// Base of the design-time drawers. Component is the drawer component this one builds on; its
    /// property changes are passed on through this one's PropertyChanged with their own sender.
    /// </summary>
    public abstract class DrawerComponent : Component, INotifyPropertyChanged
    {
        private DrawerComponent _component;

        protected DrawerComponent()
        {
        }

        protected DrawerComponent(IContainer container)
        {
            container.Add(this);
        }

        public DrawerComponent Component
        {
            get { return _component; }
            set
            {
                if (_component == value)
                    return;
                if (_component != null)
                    _component.PropertyChanged -= component_PropertyChanged;
                _component = value;
                if (_component != null)
                    _component.PropertyChanged += component_PropertyChanged;
                OnPropertyChanged("Component");
            }
        }

        /// <summary>
        /// The drawer this component prints with; by default the one of Component.
        /// </summary>
        [Browsable(false)]
        public virtual IPartitionDrawer Drawer
        {
            get { return Component == null ? null : Component.Drawer; }
        }

        public event PropertyChangedEventHandler PropertyChanged;

        protected void OnPropertyChanged(string propertyName)
        {
            component_PropertyChanged(this, new PropertyChangedEventArgs(propertyName));
        }

        private void component_PropertyChanged(object sender, PropertyChangedEventArgs e)
        {
            PropertyChangedEventHandler handler = PropertyChanged;
            if (handler != null) handler(sender, e);
        }
    }
}
