Partial Class Driver_dataDataSet
End Class
