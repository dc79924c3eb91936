/*
 * Assembly-level attribute that stores a string, an integer and a boolean from its constructor and
 * exposes them read-only; AllowMultiple defaults to false, so one per assembly.
 */
using System;
using System.Runtime.InteropServices;

[AttributeUsage(AttributeTargets.Assembly)]
[ComVisible(false)]
public sealed class SeriousBitUpdateable : Attribute {
    private string text;
    private bool flag;
    private int number;
    public SeriousBitUpdateable(string text, int number, bool flag) {
        this.text = text;
        this.number = number;
        this.flag = flag;
    }
    public string A {
        get {
            return text;
        }
    }
    /// <summary>
    /// B returns the constructor's third argument, the boolean, while C returns the second.
    /// </summary>
    public bool B {
        get {
            return flag;
        }
    }
    public int C {
        get {
            return number;
        }
    }
}
