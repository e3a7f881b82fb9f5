/*
 * Sets a process environment variable through the Win32 API, reads it back through the .NET
 * Environment class, then deletes it and confirms it is gone, printing each step and stopping at
 * the first failure.
 */
using System;
using System.Runtime.InteropServices;

class EnvironTest
{
  /// <summary>
  /// SetLastError=true keeps the Win32 error code so Marshal.GetLastWin32Error can report it after
  /// a failed call.
  /// </summary>
  [ DllImport( "kernel32.dll", EntryPoint="SetEnvironmentVariable", CharSet=CharSet.Auto, SetLastError=true ) ]
  public static extern bool SetEnvironmentVariable( string pszName, string pszValue );

  public static string GetEnvironmentVariable( string pszName )
  {
    return Environment.GetEnvironmentVariable( pszName );
  }

  public static void Main( string[] args )
  {
    Console.WriteLine("Setting ABC environment variable ...");
    if( SetEnvironmentVariable( "ABC", "123" ) == false )
    {
      // The {0:X} format prints the error code in hexadecimal.
      Console.WriteLine( "SetEnvironmentVariable() call failed, error code={0:X}", Marshal.GetLastWin32Error() );
      return;
    }

    Console.WriteLine("Getting ABC environment variable ...");
    String stringVar = GetEnvironmentVariable( "ABC" );
    if( stringVar == null )
    {
      Console.WriteLine( "GetEnvironmentVariable() call failed, ABC not found." );
      return;
    }

    Console.WriteLine( "ABC={0}", stringVar );

    // A null value deletes the variable; the return value is ignored here, so the read below
    // checks the result.
    SetEnvironmentVariable( "ABC", null );
    Console.WriteLine("Getting ABC environment variable ...");
    stringVar = GetEnvironmentVariable( "ABC" );
    if( stringVar != null )
    {
      Console.WriteLine( "SetEnvironmentVariable() call failed, ABC still exists." );
      return;
    }

    Console.WriteLine("ABC successfully deleted.");

  }
}
