/*
 * Compares dates in reverse, so sorting with it puts the latest DateTime first.
 */
using System;
using System.Collections.Generic;

namespace TaxisDrvAPI
{
    public class DescendingDateComparer : IComparer<DateTime>
    {
        public int Compare(DateTime x, DateTime y)
        {
            return y.CompareTo(x); 
        }
    }
}
