/*
 * Paging state of a list response, from which the 1-based first and last item positions and the
 * previous/next flags are derived.
 */
using System;

namespace SeltaLorProvider.Json
{
    public class PagerCondition
    {
        public int offset { get; set; }

        public int limit { get; set; }

        public int count { get; set; }

        public int ItemSeqFrom
        {
            get
            {
                return offset + 1;
            }
        }

        public int ItemSeqTo
        {
            get
            {
                // Offset 20, limit 10, count 25 gives items 21 to 25, so HasPrevious is true and
                // HasNext is false.
                return Math.Min(ItemSeqFrom + limit - 1, count);
            }
        }

        public bool HasPrevious
        {
            get
            {
                return offset > 0;
            }
        }

        public bool HasNext
        {
            get
            {
                return ItemSeqTo < count;
            }
        }
    }
}
