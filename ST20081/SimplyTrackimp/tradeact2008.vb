Namespace SimplyTrackimp
''' <summary>
''' Stands in the ACTION field map when the import file has no action column; 25 is the index
''' convert_file_to_transaction never reads as a column, and it then takes the action from the
''' sign of the quantity.
''' </summary>
Public Enum tradeact2008
    HotspotBought = 25
End Enum
End Namespace
