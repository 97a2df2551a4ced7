// Stand-in for the ComponentOne C1.Win.Themes base types: a style set (BaseStyle) owned by a
// theme provider that creates the default set and announces changes.
using System;
using System.ComponentModel;
using System.Reflection;
using System.Windows.Forms;

namespace C1.Win.Themes
{
    /// <summary>A set of styles of a control; nested style objects are copied member by member.</summary>
    public class BaseStyle : INotifyPropertyChanged
    {
        public BaseStyle() { }
        public BaseStyle(BaseThemeProvider owner) { Owner = owner; }

        [Browsable(false)]
        public BaseThemeProvider Owner { get; }

        public event PropertyChangedEventHandler PropertyChanged;

        protected void OnPropertyChanged(string name)
        {
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(name));
            Owner?.NotifyChanged(this, name);
        }

        /// <summary>Copies the writable public properties of <paramref name="source"/> into this set.</summary>
        public virtual void Copy(BaseStyle source)
        {
            if (source == null || source == this) return;
            CopyMembers(source, this);
            OnPropertyChanged(null);
        }

        private static void CopyMembers(object from, object to)
        {
            foreach (var p in to.GetType().GetProperties(BindingFlags.Instance | BindingFlags.Public))
            {
                if (p.GetIndexParameters().Length > 0 || !p.DeclaringType.IsInstanceOfType(from) || p.Name == "Owner") continue;
                var value = p.GetValue(from, null);
                if (p.CanWrite) p.SetValue(to, value, null);
                else if (value != null && !p.PropertyType.IsValueType && p.PropertyType != typeof(string))
                {
                    var target = p.GetValue(to, null);
                    if (target != null) CopyMembers(value, target);
                }
            }
        }
    }

    /// <summary>Creates and holds the current style set of a control.</summary>
    public abstract class BaseThemeProvider : IDisposable
    {
        private BaseStyle _current;

        protected BaseThemeProvider() { }
        protected BaseThemeProvider(Control control) { Control = control; }

        /// <summary>The control that shows the styles.</summary>
        public Control Control { get; set; }

        /// <summary>The theme object applied last (null when none).</summary>
        public object InnerTheme { get; private set; }

        public BaseStyle CurrentTheme => _current ?? (_current = CreateEmptyTheme());

        public event PropertyChangedEventHandler PropertyChanged;

        protected abstract BaseStyle CreateEmptyTheme();

        internal void NotifyChanged(object sender, string name) => OnPropertyChanged(name);

        protected virtual void OnPropertyChanged(string name)
        {
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(name));
            Control?.Invalidate();
        }

        /// <summary>Applies a theme object (kept as InnerTheme) and announces the change.</summary>
        public virtual void ApplyTheme(object theme)
        {
            InnerTheme = theme;
            OnPropertyChanged("Theme");
        }

        public void Dispose() { Dispose(true); GC.SuppressFinalize(this); }
        protected virtual void Dispose(bool disposing) { }
    }
}

namespace C1.Win.Themes.Shared
{
    /// <summary>A control that takes themes.</summary>
    public interface IC1ThemeControl
    {
        void ThemeChanged(object newTheme);
    }
}

namespace C1.Win.C1Themes.Shared
{
    /// <summary>A control that takes themes (older name).</summary>
    public interface IC1ThemeControl
    {
        void ThemeChanged(object newTheme);
    }
}
