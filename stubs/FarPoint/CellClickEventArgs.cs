// Stand-in for FarPoint Spread: the arguments of a cell click; 015 reads none of their members.
namespace FarPoint.Win.Spread
{
    public class CellClickEventArgs : System.EventArgs
    {
    }
}
