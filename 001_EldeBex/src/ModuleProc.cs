/*
 * Turns any value into a string, giving an empty string for null, DBNull, or a ToString call that
 * throws.
 */
using Microsoft.VisualBasic;
using System;

namespace EldeBex.LpSpeInfo2024;
internal sealed class ModuleProc
{// === 空白値補正関数 ===
	internal static string ThatsNull(object vValue)
	{
		string ThatsNullRet = default;
		try
		{
			if (vValue is null || Information.IsDBNull(vValue))
			{
				ThatsNullRet = "";
			}
			else
			{
				ThatsNullRet = vValue.ToString();
			}
		}
		catch (Exception)
		{
			// Resets the Visual Basic Err object before falling back to an empty string.
			Information.Err().Clear();
			ThatsNullRet = "";
		}

		return ThatsNullRet;
	}
}
