Partial Class 运动员注册DataSet1

End Class
