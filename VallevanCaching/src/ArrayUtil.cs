/*
 * Compares two arrays element by element with Equals, returning false as soon as their lengths
 * differ.
 */
using System;

namespace Vallevan.Caching {
    public class ArrayUtil {
    	public static bool IsEqual(Array one, Array two) {
    		if (one.Length != two.Length) return false;
    		for (int i=0; i<one.Length; i++) {
    			if (!one.GetValue(i).Equals(two.GetValue(i))) return false;
    		}
    		return true;
    	}
    }
}
