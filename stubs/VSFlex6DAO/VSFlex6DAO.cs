// Stand-in for the interop assembly of the vendor's vsFlexString ActiveX control (namespace
// VSFlex6DAO), which cannot be had here: the declarations that AxVSFlex6DAO.AxvsFlexString calls.
namespace VSFlex6DAO
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The control's interface. The index parameters are optional variants: the wrapper's
    /// parameterless overloads invoke these methods by reflection with Missing.Value for them.
    /// </summary>
    public interface IvsFlexString
    {
        string Text { get; set; }
        short Version { get; set; }
        string Pattern { get; set; }
        string Replace { get; set; }
        int MatchCount { get; set; }
        int MatchIndex { get; set; }
        int TagCount { get; set; }
        int TagIndex { get; set; }
        StringErrorSettings Error { get; }
        string Soundex { get; }
        bool CaseSensitive { get; set; }
        int get_MatchStart([Optional] object matchIndex);
        int get_MatchLength([Optional] object matchIndex);
        string get_MatchString([Optional] object matchIndex);
        void set_MatchString([Optional] object matchIndex, string pVal);
        int get_TagStart([Optional] object tagIndex);
        int get_TagLength([Optional] object tagIndex);
        string get_TagString([Optional] object tagIndex);
        void set_TagString([Optional] object tagIndex, string pVal);
        void About();
    }

    /// <summary>The type of IvsFlexString.Error; nothing here names any of its values.</summary>
    public enum StringErrorSettings
    {
    }
}
