namespace Win32COM
{
	/// <summary>
	/// From the driver's serial-port type library: whether the driver opens the port itself.
	/// </summary>
	public enum OpenCOMPort
	{
		Yes = 1,
	}
}
