/*
 * Keeps a per-control value that, until it is set explicitly, is inherited from the nearest
 * ancestor with a public property of the same name, found by reflection. SetValue and Reset send a
 * change notice down the child tree, and a parent change sends one to the owner. A control acts on
 * the notice only when it has that property, its ShouldSerialize method for the name returns
 * false, and it has a matching OnAmbientChanged method.
 */
using System;
using System.Collections;
using System.Reflection;
using System.Windows.Forms;
using C1.Win.C1Ribbon;

internal class AmbientProperty<T0> {
    private string propertyName;

    private T0 value;

    private T0 defaultValue;

    private Control control;

    private bool hasValue;

    private const BindingFlags AllInstance = BindingFlags.Instance|BindingFlags.Public|BindingFlags.NonPublic;

    /// <summary>
    /// The initial value is also the fallback when no ancestor supplies one. Hooking ParentChanged
    /// makes reparenting notify the owner and its subtree.
    /// </summary>
    public AmbientProperty(Control owner, string name, T0 initialValue) {
        
        this.propertyName = name;
        T0 initial;
        initial = initialValue;
        this.defaultValue = initial;
        this.value = initial;
        this.control = owner;
        this.control.ParentChanged += new EventHandler(this.OnParentChanged);
    }

    public void SetValue(T0 newValue) {
        this.hasValue = true;
        this.value = newValue;
        NotifyChildren(this.control, this.propertyName);
    }

    /// <summary>
    /// Without an explicit value, each call walks the ancestors again instead of reading the stored
    /// field, so an ancestor's change shows up at once.
    /// </summary>
    public T0 GetValue() {
        if (!this.hasValue) {
            return FindAmbientValue(this.control, this.propertyName, this.defaultValue);
        }
        return this.value;
    }

    public bool HasValue() {
        return this.hasValue;
    }

    public void Reset() {
        this.hasValue = false;
        this.value = FindAmbientValue(this.control, this.propertyName, this.defaultValue);
        NotifyChildren(this.control, this.propertyName);
    }

    private void OnParentChanged(object sender, EventArgs e) {
        NotifyControl(this.control, this.propertyName);
    }

    private static void NotifyChildren(Control parent, string name) {
        IEnumerator enumerator = parent.Controls.GetEnumerator();
        try {
            while (enumerator.MoveNext()) {
                NotifyControl((Control) enumerator.Current, name);
            }
        } finally {
            IDisposable disposable = enumerator as IDisposable;
            if (disposable != null) {
                disposable.Dispose();
            }
        }
    }

    /// <summary>
    /// A control that lacks the property is skipped, but its children are still visited, so the
    /// notice passes through plain containers. Every path ends by recursing into the target's
    /// children.
    /// </summary>
    private static void NotifyControl(Control target, string name) {
        Type type = target.GetType();
        if (type.GetProperty(name) == null) {
            NotifyChildren(target, name);
            return;
        }
        MethodInfo method = type.GetMethod("ShouldSerialize" + name, BindingFlags.Instance|BindingFlags.Public|BindingFlags.NonPublic);
        if ((method != null) && (method.ReturnType == typeof(bool))) {
            if (!((bool) method.Invoke(target, null))) {
                method = type.GetMethod("OnAmbientChanged" + name, BindingFlags.Instance|BindingFlags.Public|BindingFlags.NonPublic);
                if (method != null) {
                    method.Invoke(target, null);
                }
            }
        }
        NotifyChildren(target, name);
    }

    /// <summary>
    /// The search begins at the owner's parent. An ancestor whose value will not convert to T0 is
    /// passed over, and the walk continues upward.
    /// </summary>
    private static T0 FindAmbientValue(Control start, string name, T0 fallback) {
        start = start.Parent;
        while (start != null) {
            PropertyInfo property = start.GetType().GetProperty(name);
            if (property != null) {
                T0 result;
                if (TryConvert(property.GetValue(start, null), fallback, out result)) {
                    return result;
                }
            }
            start = start.Parent;
        }
        return fallback;
    }

    /// <summary>
    /// Enums convert by name: a source member named Left maps to T0's member Left, and a name T0
    /// lacks returns false. Other values use a cast, and a failed cast returns false with the
    /// fallback kept.
    /// </summary>
    private static bool TryConvert(object source, T0 fallback, out T0 result) {
        result = fallback;
        if (((source != null) && source.GetType().IsEnum) && typeof(T0).IsEnum) {
            string text1 = source.ToString();
            foreach (string text2 in Enum.GetNames(typeof(T0))) {
                if (text1 == text2) {
                    result = (T0) Enum.Parse(typeof(T0), text1);
                    return true;
                }
            }
            return false;
        }
        try {
            result = (T0) source;
            return true;
        } catch {
            return false;
        }
    }
}
