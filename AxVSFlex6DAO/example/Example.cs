// A host program's part: create the wrapper, set and read back Text, read Pattern.
using System;
using System.Windows.Forms;
using AxVSFlex6DAO;

static class Example
{
    static void Main()
    {
        var flexString = new AxvsFlexString();
        flexString.Text = "hello, world";
        Console.WriteLine("Text: " + flexString.Text);
        try
        {
            Console.WriteLine("Pattern: " + flexString.Pattern);
        }
        catch (AxHost.InvalidActiveXStateException e)
        {
            // No ActiveX control is attached (Mono has no COM), so the wrapper refuses the call.
            Console.WriteLine("Pattern: " + e.Message + " (" + e + ")");
        }
    }
}
